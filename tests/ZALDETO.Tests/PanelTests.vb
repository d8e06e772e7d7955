''' <summary>
''' Drives ucIOMI against the clsVariablePool stub in the same order the host uses: SetIOMI first,
''' then Activate with a configuration, a comm state and a check-only flag. Shared helpers build a
''' flat topology of five entries per master, address pool variables by node and index, and read or
''' write pool contents. Several tests first fill the pool with a check-only activation, change
''' values with Write, and then activate again. They then inspect the result code, the pool, and the
''' lbModules list and cbPar combo boxes, which are found by name. Some tests reuse one panel and
''' call Activate again to see that the display follows the new configuration.
''' </summary>
Public Class PanelTests

    ''' <summary>
    ''' A topology as the host builds it: per master a master entry (node levels n.0.0.0) and its four
    ''' port entries. The entry at index selectedEntry is selected; -1 selects none.
    ''' </summary>
    Private Shared Function Topology(selectedEntry As Integer, ParamArray masterIds As UInteger()) As iIOMI.clsConfiguration
        Dim entries As New List(Of iIOMI.clsTopologyEntry)
        ' Master n, counted from 1, occupies flat indices 5(n-1) to 5(n-1)+4, with its master
        ' entry at port 0 first. So with two masters, index 7 is the second master's port 2.
        For n As Integer = 1 To masterIds.Length
            For port As Integer = 0 To 4
                Dim entry As New iIOMI.clsTopologyEntry With {.SMIAddress = Address(n, port)}
                If port = 0 Then
                    entry.ModuleType = &H4
                    entry.MasterInfo = New iIOMI.clsMasterInfo With {.MasterId = masterIds(n - 1)}
                Else
                    entry.PortConfig = New iIOMI.clsPortConfig
                End If
                entries.Add(entry)
            Next
        Next
        ' Only -1 means no selection. Any other index outside the list makes the List indexer
        ' throw ArgumentOutOfRangeException.
        If selectedEntry >= 0 Then entries(selectedEntry).selected = True
        Return New iIOMI.clsConfiguration With {.Topology = entries.ToArray}
    End Function

    Private Shared Function Address(node As Integer, port As Integer) As iIOMI.clsAddress
        Dim adr As New iIOMI.clsAddress With {.Port = port}
        adr.NodeLevel(0) = CByte(node)
        Return adr
    End Function

    ''' <summary>
    ''' Every test variable sits on the master's port-0 address. The stub's Find compares address
    ''' text and index, so a freshly built variable still finds an existing pool entry; the other
    ''' fields do not matter to lookups.
    ''' </summary>
    Private Shared Function Variable(node As Integer, index As UShort) As iIOMI.clsVariable
        Return New iIOMI.clsVariable(Address(node, 0), index, iIOMI.eAccessRights.readWrite, True, False, Nothing)
    End Function

    ''' <summary>
    ''' The result must be iOMI_OK, so reading a variable that is missing from the pool fails the
    ''' test here. If the subindex has never been written, data comes back empty and state keeps the
    ''' default ReadOnly.
    ''' </summary>
    Private Shared Function Read(pool As clsVariablePool, node As Integer, index As UShort, subindex As Byte) As iIOMI.clsVariableContent
        Dim content As New iIOMI.clsVariableContent
        Assert.Equal(iIOMI.eIOMIError.iOMI_OK, pool.ReadVariable(Variable(node, index), subindex, content))
        Return content
    End Function

    ''' <summary>
    ''' The result is ignored, so writing to a variable that is not in the pool silently does
    ''' nothing. The default state ReadOnly is the same one the panel writes.
    ''' </summary>
    Private Shared Sub Write(pool As clsVariablePool, node As Integer, index As UShort, subindex As Byte, data As Byte(), Optional state As iIOMI.e_VariableState = iIOMI.e_VariableState.ReadOnly)
        pool.WriteVariable(Variable(node, index), subindex, New iIOMI.clsVariableContent With {.state = state, .data = data})
    End Sub

    ''' <summary>Joins a new panel to the pool as the host does and activates it.</summary>
    Private Shared Function Start(pool As clsVariablePool, configuration As iIOMI.clsConfiguration, ByRef result As iIOMI.eConfigError, Optional commState As iIOMI.eCommState = iIOMI.eCommState.uninitialized, Optional checkOnly As Boolean = False) As ZALDETO.ucIOMI
        ' SetIOMI must come before Activate so the panel can reach the pool during activation. The
        ' result goes out through ByRef because the return value is the panel itself.
        Dim panel As New ZALDETO.ucIOMI
        panel.SetIOMI(pool)
        result = panel.Activate(configuration, commState, "en", checkOnly)
        Return panel
    End Function

    ''' <summary>
    ''' Only direct child controls are searched. An unknown name gives Nothing, and the test then
    ''' fails on the first member access.
    ''' </summary>
    Private Shared Function Combo(panel As ZALDETO.ucIOMI, name As String) As ComboBox
        Return CType(panel.Controls(name), ComboBox)
    End Function

    ''' <summary>
    ''' One combo per parameter index (0, 258, 259, 260, 263, 264), each with a different subindex,
    ''' named cbPar&lt;index&gt;_&lt;subindex&gt;.
    ''' </summary>
    Private Shared ReadOnly ParameterCombos As String() = {"cbPar0", "cbPar258_1", "cbPar259_2", "cbPar260_3", "cbPar263_4", "cbPar264_1"}

    <Fact>
    Public Sub CheckOnlySyncsThePoolWithTheMasters()
        Dim pool As New clsVariablePool
        ' A stray variable on node 7, which no master in the topology has, so it should not
        ' survive the check.
        pool.CreateVariable(Variable(7, 258))
        Dim result As iIOMI.eConfigError
        Start(pool, Topology(0, 59, 60), result, checkOnly:=True)
        Assert.Equal(iIOMI.eConfigError.NoError, result)
        ' 12 comes from 2 masters × (index 0 plus the five port indices 258, 259, 260, 263 and
        ' 264). The node-7 variable is not among them; it has been removed, as the failed read
        ' below confirms.
        Assert.Equal(12, pool.ReadVarListLength)
        For node As Integer = 1 To 2
            Assert.Equal(New Byte() {1}, Read(pool, node, 0, 0).data)
            For Each index As UShort In {258, 259, 260, 263, 264}
                For subindex As Byte = 1 To 4
                    Dim content As iIOMI.clsVariableContent = Read(pool, node, index, subindex)
                    Assert.Equal(New Byte() {0}, content.data)
                    Assert.Equal(iIOMI.e_VariableState.ReadOnly, content.state)
                Next
            Next
        Next
        Dim foreign As New iIOMI.clsVariableContent
        Assert.NotEqual(iIOMI.eIOMIError.iOMI_OK, pool.ReadVariable(Variable(7, 258), 1, foreign))

        ' A second check-only run must keep the count at 12, so existing variables are reused, not
        ' added again.
        Start(pool, Topology(0, 59, 60), result, checkOnly:=True)
        Assert.Equal(12, pool.ReadVarListLength)
    End Sub

    <Fact>
    Public Sub ShowsMastersAndPoolValues()
        Dim pool As New clsVariablePool
        Dim result As iIOMI.eConfigError
        ' The pool is prepared without a panel so that the values are there before the panel that
        ' shows them activates.
        Start(pool, Topology(0, 59, 60), result, checkOnly:=True)
        Write(pool, 2, 258, 2, {1})
        ' A selected port entry of the second master selects that master.
        Dim panel As ZALDETO.ucIOMI = Start(pool, Topology(7, 59, 60), result)
        Assert.Equal(iIOMI.eConfigError.NoError, result)
        Dim list As ListBox = CType(panel.Controls("lbModules"), ListBox)
        ' Each row shows the master's node levels and a name that depends on its MasterId: 59
        ' gives LAB1 and 60 gives LBB1.
        Assert.Equal(New Object() {"(1.0.0.0) EX600-LAB1", "(2.0.0.0) EX600-LBB1"}, list.Items.Cast(Of Object).ToArray)
        Assert.Equal(1, list.SelectedIndex)
        ' The {1} written above to node 2, index 258, subindex 2 appears as item 1 of that combo.
        Assert.Equal(1, Combo(panel, "cbPar258_2").SelectedIndex)
        Assert.Equal(1, Combo(panel, "cbPar0").SelectedIndex)
        Assert.True(Combo(panel, "cbPar258_2").Enabled)
        Assert.False(Combo(panel, "cbPar263_1").Enabled)

        ' With nothing selected the first master is shown, not the one of an earlier selected port.
        panel.Activate(Topology(-1, 59, 60), iIOMI.eCommState.uninitialized, "en", False)
        ' The same panel and list are reused, so this also shows that Activate resets the list
        ' selection.
        Assert.Equal(0, list.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ValueBeyondTheItemsIsReported()
        Dim pool As New clsVariablePool
        Dim result As iIOMI.eConfigError
        Start(pool, Topology(0, 59), result, checkOnly:=True)
        ' 200 lies beyond the combo's items, so no item can show it.
        Write(pool, 1, 259, 1, {200})
        Dim panel As ZALDETO.ucIOMI = Start(pool, Topology(0, 59), result)
        Assert.Equal(iIOMI.eConfigError.wrongConfValue, result)
        Assert.Equal(-1, Combo(panel, "cbPar259_1").SelectedIndex)

        Dim configuration As iIOMI.clsConfiguration = Topology(0, 59)
        configuration.fixedConfiguration = True
        ' Value 200 is still in the pool, yet the result is Change_rejected rather than
        ' wrongConfValue, and the combos are disabled.
        panel = Start(pool, configuration, result)
        Assert.Equal(iIOMI.eConfigError.Change_rejected, result)
        Assert.False(Combo(panel, "cbPar259_1").Enabled)
        Assert.False(Combo(panel, "cbPar258_1").Enabled)
    End Sub

    <Fact>
    Public Sub ControllDisablesEveryParameter()
        Dim result As iIOMI.eConfigError
        ' A fresh pool without a check-only run: disabling does not depend on any stored values.
        Dim panel As ZALDETO.ucIOMI = Start(New clsVariablePool, Topology(0, 59), result, iIOMI.eCommState.Controll)
        For Each name As String In ParameterCombos
            Assert.False(Combo(panel, name).Enabled, name)
        Next
    End Sub

    <Fact>
    Public Sub PickingAPortItemWritesIt()
        Dim pool As New clsVariablePool
        Dim result As iIOMI.eConfigError
        ' Normal activation on an empty pool still creates the variables, since Read below asserts
        ' iOMI_OK.
        Dim panel As ZALDETO.ucIOMI = Start(pool, Topology(0, 59), result)
        Combo(panel, "cbPar258_2").SelectedIndex = 1
        Dim content As iIOMI.clsVariableContent = Read(pool, 1, 258, 2)
        Assert.Equal(New Byte() {1}, content.data)
        Assert.Equal(iIOMI.e_VariableState.ReadOnly, content.state)
        ' Only the chosen subindex is written; its neighbour keeps the initial {0}.
        Assert.Equal(New Byte() {0}, Read(pool, 1, 258, 1).data)
    End Sub

    <Fact>
    Public Sub ClearedValueCanBeCorrected()
        Dim pool As New clsVariablePool
        Dim result As iIOMI.eConfigError
        Start(pool, Topology(0, 59), result, checkOnly:=True)
        ' Empty data with state NotOperational counts as a wrong value, just as an out-of-range
        ' one does.
        Write(pool, 1, 259, 1, {}, iIOMI.e_VariableState.NotOperational)
        Dim panel As ZALDETO.ucIOMI = Start(pool, Topology(0, 59), result)
        Assert.Equal(iIOMI.eConfigError.wrongConfValue, result)
        Combo(panel, "cbPar259_1").SelectedIndex = 1
        Dim content As iIOMI.clsVariableContent = Read(pool, 1, 259, 1)
        Assert.Equal(New Byte() {1}, content.data)
        Assert.Equal(iIOMI.e_VariableState.ReadOnly, content.state)
        ' A fresh panel over the corrected pool activates without error, so the written value
        ' persists in the pool.
        Start(pool, Topology(0, 59), result)
        Assert.Equal(iIOMI.eConfigError.NoError, result)
    End Sub

    <Fact>
    Public Sub SwitchingMasterSelectsItsTopologyAndValues()
        Dim pool As New clsVariablePool
        Dim result As iIOMI.eConfigError
        Dim configuration As iIOMI.clsConfiguration = Topology(0, 59, 60)
        Start(pool, configuration, result, checkOnly:=True)
        Write(pool, 2, 260, 3, {1})
        Dim panel As ZALDETO.ucIOMI = Start(pool, configuration, result)
        ' The first master is shown first, and its subindex 3 still holds {0}.
        Assert.Equal(0, Combo(panel, "cbPar260_3").SelectedIndex)
        CType(panel.Controls("lbModules"), ListBox).SelectedIndex = 1
        ' configuration holds the same entry objects the panel was given, so the panel's selection
        ' change shows up here. The second master's five entries (5 to 9) are selected, and the
        ' first master's (0 to 4) are cleared.
        Assert.Equal({False, False, False, False, False, True, True, True, True, True}, configuration.Topology.Select(Function(e) e.selected).ToArray)
        Assert.Equal(1, Combo(panel, "cbPar260_3").SelectedIndex)

        ' A master of another type ahead of the EX600 masters is not counted.
        configuration = Topology(0, 99, 59, 60)
        panel.Activate(configuration, iIOMI.eCommState.uninitialized, "en", False)
        CType(panel.Controls("lbModules"), ListBox).SelectedIndex = 1
        ' Only 59 and 60 appear in the list, so row 1 is the third master at flat indices 10 to
        ' 14. Entry 0, which was selected initially, has been cleared.
        Assert.Equal(Enumerable.Range(10, 5), Enumerable.Range(0, 15).Where(Function(i) configuration.Topology(i).selected))
        Assert.Equal(1, CType(panel.Controls("lbModules"), ListBox).SelectedIndex)
    End Sub

    <Fact>
    Public Sub DeactivateDisablesEveryParameter()
        Dim result As iIOMI.eConfigError
        Dim panel As ZALDETO.ucIOMI = Start(New clsVariablePool, Topology(0, 59), result)
        ' Enabled after a plain activation, so the disabled state checked below comes from
        ' Deactivate.
        Assert.True(Combo(panel, "cbPar0").Enabled)
        panel.Deactivate()
        For Each name As String In ParameterCombos
            Assert.False(Combo(panel, name).Enabled, name)
        Next
    End Sub

    <Fact>
    Public Sub DoesNotSupportConfPDLength()
        Dim result As iIOMI.eConfigError
        Assert.False(Start(New clsVariablePool, Topology(0, 59), result).SupportsConfPDLength())
    End Sub
End Class
