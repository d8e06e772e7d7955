' Presents and edits the parameters of masters with device ID 59 or 60 found in a configuration
' topology, and keeps a variable list held by an iIOMI object in step with them. Activate stores
' the configuration and calls Actualize. Actualize rebuilds the module list from the topology,
' removes list entries that no module owns and creates the missing ones with defaults. Unless only
' the list is to be checked, it then selects a module, fills the list box and comboboxes, and
' validates every stored value. Each master owns a SELLEZOVariableList keyed by address and index,
' whose items map one to one to comboboxes named cbPar<index> or cbPar<index>_<port>; changes made
' by the user go through cb_SelectedIndexChanged, which encodes the selection and writes it back,
' while EnableEvents mutes that path whenever code sets selections itself.
Imports IOLDT_IOMI

Public Class ucIOMI
    Inherits IOLDT_IOMI.clsUcIOMI

    ''#########################################################################################################################################
    ' DeviceNumbers of the EX600-LAB1 (59) and the EX600-LBB1 (60)
    ''#########################################################################################################################################
    Private Const MASTER_ID_EX600_LAB1 As UInteger = 59
    Private Const MASTER_ID_EX600_LBB1 As UInteger = 60


    Private Const bTotalInputOutputSize As Boolean = False


    ''' <summary>
    ''' if the Master support L+ control then set bLPlusControl to true
    ''' </summary>
    ''' <remarks></remarks>
    Private Const bLPlusControl As Boolean = False


    ''' <summary>
    ''' If the device supports the mode Energy saving mode then the output must be defined as combobox.
    ''' If the device do not support The energy saving mode  then set set bEnergysaving to Fals
    ''' </summary>
    ''' <remarks></remarks>
    Private Const bEnergySavingMode As Boolean = False


    ''' <summary>
    ''' If the type of the device support Idle Mode then output must be defined as combocontrol. 
    ''' If the device do not support the idle output than bIdleOutput must be set to false
    ''' </summary>
    ''' <remarks></remarks>
    Private Const bIdleOutput As Boolean = False

    Dim vLanguage As String = "en"
    ''' <summary>
    ''' Set by Activate. It decides the state given to new and changed variable items and, when
    ''' uninitialized, lets ActualizeGUI enable editable comboboxes.
    ''' </summary>
    Dim vCommState As iIOMI.eCommState = 0
    Dim vConfiguration As iIOMI.clsConfiguration
    ''' <summary>
    ''' When True, Actualize only synchronises the variable list with the modules and returns
    ''' NoError without touching the GUI or checking values.
    ''' </summary>
    Dim vCheckVariableListOnly As Boolean = True
    ''' <summary>
    ''' Holds a topology index, not a modules index, of the master to show, or -1 when none is
    ''' found. SelectedPort likewise holds the topology index of a selected port, or -1.
    ''' </summary>
    Dim SelectedMaster As Integer = -1
    Dim SelectedPort As Integer = -1
    ''' <summary>
    ''' Cleared while code changes list box or combobox selections, so that
    ''' lbModules_SelectedIndexChanged and cb_SelectedIndexChanged ignore those changes; each method
    ''' that clears it sets it back to True at its end.
    ''' </summary>
    Dim EnableEvents As Boolean = True
    ''' <summary>
    ''' Tables that translate combobox positions for indices 263 and 264 into encoded data and back.
    ''' Both are built from the same 33 rows.
    ''' </summary>
    Dim PDInMapping As New clsPDmapping
    Dim PDOutMapping As New clsPDmapping

    ''' <summary>
    ''' One accepted master: its topology address, its device ID and its own parameter variables,
    ''' which are built at construction from that address and ID.
    ''' </summary>
    Private Class clsSELLEZOMaster
        Public adr As IOLDT_IOMI.iIOMI.clsAddress
        Public DeviceID As UInteger
        ''' <summary>
        ''' Filled by ActualizeModuleList from the four topology entries that follow the master, in
        ''' that order.
        ''' </summary>
        Public PortConfig(3) As iIOMI.clsPortConfig
        Public Variables As SELLEZOVariableList

        Public Sub New(newAddr As iIOMI.clsAddress, DeviceID As UInteger)
            adr = newAddr
            Me.DeviceID = DeviceID
            Variables = New SELLEZOVariableList(newAddr, DeviceID)
        End Sub

    End Class


    ''' <summary>
    ''' One entry per accepted master in topology order. A module's position here equals its item
    ''' index in lbModules, which is how the handlers find the module whose comboboxes are shown.
    ''' </summary>
    Dim modules() As clsSELLEZOMaster

    ''' <summary>
    ''' Set by SetIOMI. Every read, write, creation and removal of a variable goes through this
    ''' object.
    ''' </summary>
    Dim IOMI As iIOMI

    ''' <summary>
    ''' Returned by SupportsConfPDLength, so the control reports that it does not support configured
    ''' process data lengths.
    ''' </summary>
    Const cSupportsConfPDLength = False

    ''' <summary>
    ''' Field initializers have already built PDInMapping and PDOutMapping when this body runs. The
    ''' eight comboboxes for indices 263 and 264 must exist by these names, because the lookup gives
    ''' Nothing for an unknown name.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Fill the process data mapping lists of all ports
        Dim CB As ComboBox
        ' Ports 1 to 4. Each combobox gets the 33 mapping texts in table order, so an item's
        ' position equals its table row, which CheckTopology and cb_SelectedIndexChanged rely on.
        For i As Integer = 1 To 4
            CB = Controls("cbPar263_" & i.ToString)
            CB.Items.Clear()
            For x As Integer = 0 To PDInMapping.length - 1
                CB.Items.Add(PDInMapping.GetText(x))
            Next
            CB = Controls("cbPar264_" & i.ToString)
            CB.Items.Clear()
            For x As Integer = 0 To PDOutMapping.length - 1
                CB.Items.Add(PDOutMapping.GetText(x))
            Next
        Next
    End Sub

    ''' <summary>
    ''' One parameter index of one master: the library variable descriptor, a flag telling whether
    ''' the library list already holds it, and one Content slot and combobox name per item.
    ''' </summary>
    Public Class SELLEZOVariable
        Public myVar As iIOMI.clsVariable
        Public isContained As Boolean
        Public Content() As iIOMI.clsVariableContent
        Public controlname() As String
        ''' <summary>
        ''' An item list of Nothing or of zero length gives a plain variable with one Content at
        ''' subindex 0. Otherwise Content and controlname get one slot per listed subindex in list
        ''' order; for example, {1,2,3,4} gives four items with subindexes 1 to 4.
        ''' </summary>
        Sub New(smiAddress As iIOMI.clsAddress, newIndex As UShort, varAccessrights As iIOMI.eAccessRights, varFixed As Boolean, Optional varItemList() As Byte = Nothing)
            Dim vItemList As Boolean
            If IsNothing(varItemList) Then
                vItemList = False
            Else
                If varItemList.Length < 1 Then
                    vItemList = False
                Else
                    vItemList = True
                End If
            End If
            myVar = New iIOMI.clsVariable(smiAddress, newIndex, varAccessrights, varFixed, vItemList, varItemList)
            If vItemList Then
                ReDim Content(varItemList.Length - 1)
                ReDim controlname(varItemList.Length - 1)
                For i As Integer = 0 To varItemList.Length - 1
                    Content(i) = New iIOMI.clsVariableContent
                    Content(i).subindex = varItemList(i)
                Next
            Else
                ReDim Content(0)
                ReDim controlname(0)
                Content(0) = New iIOMI.clsVariableContent
                Content(0).subindex = 0
            End If
        End Sub

        ''' <summary>
        ''' item is a position in Content, not a subindex. The matching subindex is looked up and
        ''' that item's Content object is passed to the library, for reading here and for writing in
        ''' Write.
        ''' </summary>
        Public Function Read(ByRef pIOMI As iIOMI, item As Integer) As iIOMI.eIOMIError
            Return pIOMI.ReadVariable(myVar, SubIndex(item), Content(item))
        End Function
        Public Function Write(ByRef pIOMI As iIOMI, item As Integer) As iIOMI.eIOMIError
            Return pIOMI.WriteVariable(myVar, SubIndex(item), Content(item))
        End Function
        ''' <summary>
        ''' For a complex variable, item 2 of the list {1,2,3,4} gives subindex 3. A plain variable
        ''' always uses subindex 0.
        ''' </summary>
        Public Function SubIndex(item As Integer) As Byte
            If myVar.complexDataType Then
                Return myVar.itemList(item)
            End If
            Return 0
        End Function


    End Class

    ''' <summary>
    ''' The set of parameter variables of one master, keyed by getkey. Which indices are present
    ''' depends on the device ID and on the Boolean constants above.
    ''' </summary>
    Public Class SELLEZOVariableList

        Public varlist As Dictionary(Of String, SELLEZOVariable)

        ''' <summary>
        ''' The key joins the address text and the index, so the same index on two masters gives two
        ''' different keys as long as the two addresses print differently.
        ''' </summary>
        Public Function getkey(smiAddress As iIOMI.clsAddress, newIndex As UShort) As String
            Return smiAddress.ToString & "_" & newIndex.ToString
        End Function

        ''' <summary>
        ''' Builds the variable for one index together with its combobox names and adds it under
        ''' getkey. Index 0 becomes a plain variable shown in cbPar0; indices outside 0 and 256 to
        ''' 264 add nothing.
        ''' </summary>
        Private Sub addVariable(smiAddress As iIOMI.clsAddress, newIndex As UShort)
            Dim var As SELLEZOVariable = Nothing
            Select Case newIndex
                Case 0
                    var = New SELLEZOVariable(smiAddress, newIndex, iIOMI.eAccessRights.readWrite, True)
                    var.controlname(0) = "cbPar" & newIndex.ToString
                Case 256 To 264
                    If Not bLPlusControl And newIndex = 256 Then
                        ' L+ control is not supported by the master
                        Exit Sub
                    End If

                    If Not bIdleOutput And (newIndex = 261 Or newIndex = 262) Then
                        ' If there is no Idle Output defined for the module than 
                        ' Idle output schould not be setable 
                        Exit Sub
                    End If


                    Dim vItemList() As Byte = {1, 2, 3, 4}
                    Dim vAccess As iIOMI.eAccessRights
                    ' 263 and 264 are write-only, which makes ActualizeGUI keep their comboboxes
                    ' disabled; every other index here is read/write. All variables are created as
                    ' fixed.
                    If newIndex = 263 Or newIndex = 264 Then
                        vAccess = iIOMI.eAccessRights.writeOnly
                    Else
                        vAccess = iIOMI.eAccessRights.readWrite
                    End If
                    var = New SELLEZOVariable(smiAddress, newIndex, vAccess, True, vItemList)
                    For i As Integer = 0 To vItemList.Length - 1
                        var.controlname(i) = "cbPar" & newIndex.ToString & "_" & vItemList(i).ToString
                    Next
                ' Indices such as 512 and 513, which New passes in, reach this branch and leave
                ' var as Nothing.
                Case Else

            End Select
            If Not IsNothing(var) Then
                ' Dictionary.Add throws on a repeated key, so each index may be added only once
                ' per list, as New does.
                varlist.Add(getkey(smiAddress, newIndex), var)
            End If
        End Sub
        ''' <summary>
        ''' The dictionary indexer throws KeyNotFoundException for an index that addVariable did not
        ''' add.
        ''' </summary>
        Function getVariable(smiAddress As iIOMI.clsAddress, newIndex As UShort) As iIOMI.clsVariable
            Return varlist(getkey(smiAddress, newIndex)).myVar
        End Function

        ''' <summary>
        ''' With the constants as set, the list holds indices 0, 258, 259, 260, 263 and 264. A
        ''' master with ID 60 also tries 256, but addVariable drops it.
        ''' </summary>
        Public Sub New(smiAddress As iIOMI.clsAddress, DeviceID As UInteger)
            varlist = New Dictionary(Of String, SELLEZOVariable)
            ' This loop runs only for index 0.
            For i As UShort = 0 To 0
                If Not i = 7 Then
                    addVariable(smiAddress, i)
                End If
            Next
            If DeviceID = MASTER_ID_EX600_LBB1 Then
                addVariable(smiAddress, 256)
            End If

            ' 261 and 262 are passed here as well but are filtered out in addVariable.
            For i As UShort = 258 To 264
                addVariable(smiAddress, i)
            Next

            addVariable(smiAddress, 512)
            addVariable(smiAddress, 513)

        End Sub
    End Class

    ''' <summary>
    ''' Translates between a combobox position, the encoded process data mapping code and a byte
    ''' length. Only the first column is written to or read from the device.
    ''' </summary>
    Public Class clsPDmapping
        Public ReadOnly length As Integer = 0
        Private PDsizeDataLen As Integer = 1
        ''' <summary>
        ''' Each row holds the encoded code, the text shown in the combobox and the length in bytes.
        ''' Row n has code n, for example row 10 is code 0x0A, "10 byte", 10, so the combobox
        ''' position, the row and the code all coincide.
        ''' </summary>
        Private PDsizeList(,) As Object = {{Convert.ToByte("0x00", 16), "0 byte", 0}, {Convert.ToByte("0x01", 16), "1 byte", 1}, {Convert.ToByte("0x02", 16), "2 byte", 2}, {Convert.ToByte("0x03", 16), "3 byte", 3}, {Convert.ToByte("0x04", 16), "4 byte", 4}, {Convert.ToByte("0x05", 16), "5 byte", 5}, {Convert.ToByte("0x06", 16), "6 byte", 6}, {Convert.ToByte("0x07", 16), "7 byte", 7}, {Convert.ToByte("0x08", 16), "8 byte", 8}, {Convert.ToByte("0x09", 16), "9 byte", 9}, {Convert.ToByte("0x0A", 16), "10 byte", 10}, {Convert.ToByte("0x0B", 16), "11 byte", 11}, {Convert.ToByte("0x0C", 16), "12 byte", 12}, {Convert.ToByte("0x0D", 16), "13 byte", 13}, {Convert.ToByte("0x0E", 16), "14 byte", 14}, {Convert.ToByte("0x0F", 16), "15 byte", 15}, {Convert.ToByte("0x10", 16), "16 byte", 16}, {Convert.ToByte("0x11", 16), "17 byte", 17}, {Convert.ToByte("0x12", 16), "18 byte", 18}, {Convert.ToByte("0x13", 16), "19 byte", 19}, {Convert.ToByte("0x14", 16), "20 byte", 20}, {Convert.ToByte("0x15", 16), "21 byte", 21}, {Convert.ToByte("0x16", 16), "22 byte", 22}, {Convert.ToByte("0x17", 16), "23 byte", 23}, {Convert.ToByte("0x18", 16), "24 byte", 24}, {Convert.ToByte("0x19", 16), "25 byte", 25}, {Convert.ToByte("0x1A", 16), "26 byte", 26}, {Convert.ToByte("0x1B", 16), "27 byte", 27}, {Convert.ToByte("0x1C", 16), "28 byte", 28}, {Convert.ToByte("0x1D", 16), "29 byte", 29}, {Convert.ToByte("0x1E", 16), "30 byte", 30}, {Convert.ToByte("0x1F", 16), "31 byte", 31}, {Convert.ToByte("0x20", 16), "32 byte", 32}}

        Public Sub New()
            ' Length counts every element of the 2-D array: 33 rows times 3 columns gives 99, and
            ' 99 \ 3 gives 33.
            length = PDsizeList.Length \ 3
        End Sub

        Private Function GetValue(ByRef idx As Integer) As UInteger
            Return CType(PDsizeList(idx, 0), UInteger)
        End Function
        Function GetText(ByRef idx As Integer) As String
            Return CType(PDsizeList(idx, 1), String)
        End Function
        ''' <summary>
        ''' Because PDsizeDataLen is 1, the result is a one-byte array holding the code; for
        ''' example, GetData(12) gives {12}. A length of 4 would give the code big-endian through
        ''' setUINT32, and any other length throws. _data is the same array as the function's return
        ''' value.
        ''' </summary>
        Function GetData(ByRef idx As Integer) As Byte()
            ' Return the process data mapping in form ov LSM encoded byte array
            ReDim GetData(PDsizeDataLen - 1)
            Dim _data() As Byte = GetData
            Dim _value As UInteger

            _value = GetValue(idx)
            Select Case PDsizeDataLen
                Case 1
                    ' Keeps the low byte. Every code in the table is at most 0x20, so nothing is
                    ' lost.
                    _data(0) = _value And &HFF
                Case 4
                    setUINT32(GetData, 0, _value)
                Case Else
                    Throw New ArgumentOutOfRangeException("PDsizeDataLen=" & PDsizeDataLen.ToString, "Error Process Data mapping")
            End Select
        End Function
        ''' <summary>
        ''' Linear search over the first column. It returns the row of the first matching code, or
        ''' -1 when the code is not in the table.
        ''' </summary>
        Private Function GetIdx(ByRef value As UInteger) As Integer
            For i As Integer = 0 To length - 1
                If CType(PDsizeList(i, 0), UInteger) = value Then
                    Return i
                End If
            Next
            Return -1
        End Function

        ''' <summary>
        ''' Accepts one-byte or four-byte data; for example, {0,0,0,16} decodes to 16 and gives row
        ''' 16. A code that is not in the table gives -1. Any other length, including an empty
        ''' array, throws ArgumentOutOfRangeException, so callers must check for empty data first.
        ''' </summary>
        Public Function GetIdx(ByRef data() As Byte) As Integer
            Dim _value As UInteger
            Select Case data.Length
                Case 1
                    _value = data(0)
                Case 4
                    _value = getUINT32(data, 0)
                Case Else
                    Throw New ArgumentOutOfRangeException("PDsizeDataLen=" & PDsizeDataLen.ToString, "Error Process Data mapping")
            End Select
            Return GetIdx(_value)

        End Function
        ''' <summary>
        ''' Returns the third column; for example, row 5 gives 5. GetOutputLength reads the same
        ''' column, because both mappings use the same table.
        ''' </summary>
        Function GetInputLength(ByRef idx As Integer) As Byte
            ' return Input length in byte
            Return PDsizeList(idx, 2)
        End Function
        Function GetOutputLength(ByRef idx As Integer) As Byte
            ' return Output length in byte
            Return PDsizeList(idx, 2)
        End Function

        ''' <summary>
        ''' Reads four bytes big-endian; for example, {0x00,0x00,0x01,0x02} gives 258. The ByRef
        ''' offset is advanced by 4, which has no effect for a caller that passes a literal 0.
        ''' </summary>
        Private Function getUINT32(daten() As Byte, ByRef offset As UInt16) As UInt32
            Dim value As UInt32
            value = (((((CType(daten(offset), UInt32) << 8) + daten(offset + 1)) << 8) _
                        + daten(offset + 2)) << 8) _
                        + daten(offset + 3)
            offset += 4
            Return value
        End Function

        ''' <summary>
        ''' Writes value big-endian; for example, 0x20 gives {0,0,0,0x20}. It returns the offset
        ''' that follows the four bytes.
        ''' </summary>
        Private Function setUINT32(daten() As Byte, offset As Integer, value As UInt32) As UInt16
            daten(offset) = (value >> 24) And &HFF
            daten(offset + 1) = (value >> 16) And &HFF
            daten(offset + 2) = (value >> 8) And &HFF
            daten(offset + 3) = value And &HFF
            Return offset + 4
        End Function

    End Class

    ''' <summary>
    ''' Rebuilds modules on every Actualize. Topology entries without MasterInfo, or with another
    ''' master ID, are skipped, and the four entries that follow an accepted master are taken as its
    ''' ports 1 to 4.
    ''' </summary>
    Private Sub ActualizeModuleList()
        ReDim modules(-1)
        For i As Integer = 0 To vConfiguration.Topology.Length - 1
            If Not IsNothing(vConfiguration.Topology(i).MasterInfo) AndAlso (vConfiguration.Topology(i).MasterInfo.MasterId = MASTER_ID_EX600_LAB1 Or vConfiguration.Topology(i).MasterInfo.MasterId = MASTER_ID_EX600_LBB1) Then
                Dim modul As New clsSELLEZOMaster(vConfiguration.Topology(i).SMIAddress, vConfiguration.Topology(i).MasterInfo.MasterId)
                ReDim modul.PortConfig(3)
                modul.PortConfig(0) = vConfiguration.Topology(i + 1).PortConfig
                modul.PortConfig(1) = vConfiguration.Topology(i + 2).PortConfig
                modul.PortConfig(2) = vConfiguration.Topology(i + 3).PortConfig
                modul.PortConfig(3) = vConfiguration.Topology(i + 4).PortConfig
                ' Grows the array by one slot, keeps the existing modules and appends the new one,
                ' so topology order is preserved.
                ReDim Preserve modules(modules.Length)
                modules(modules.Length - 1) = modul
            End If
        Next
    End Sub

    ''' <summary>
    ''' Must run after ActualizeModuleList and before CreateVariableList. The isContained flags it
    ''' sets are what tell CreateVariableList which variables the library list still lacks.
    ''' </summary>
    Private Sub ImportVariableList()
        'Import the Variable List

        For i As Integer = 0 To modules.Length - 1
            For Each var As KeyValuePair(Of String, SELLEZOVariable) In modules(i).Variables.varlist
                var.Value.isContained = False
            Next
        Next
        If IOMI.ReadVarListLength > 0 Then
            ' Walks backwards, so that removing entry idx does not shift the lower entries that
            ' have not yet been visited.
            For idx As Integer = IOMI.ReadVarListLength - 1 To 0 Step -1
                Dim contained As Boolean = False
                Dim myVar As iIOMI.clsVariable
                myVar = IOMI.ReadVarListEntry(idx)
                For i As Integer = 0 To modules.Length - 1
                    ' Only the first module with a matching address and a known key claims the
                    ' entry. An entry whose address matches but whose index is unknown, for
                    ' example 261 while idle output is off, stays uncontained and is removed.
                    If AddressIsEqual(modules(i).adr, myVar.address) Then
                        Dim key As String = modules(i).Variables.getkey(myVar.address, myVar.index)
                        If modules(i).Variables.varlist.ContainsKey(key) Then
                            contained = True
                            modules(i).Variables.varlist(key).isContained = True
                            Exit For
                        End If
                    End If
                Next
                If contained = False Then
                    ' variable is not part of this configuration -> remove it from list
                    IOMI.RemoveVarListEntry(idx)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Compares only NodeLevel(0) to NodeLevel(3), so other members such as Port do not affect the
    ''' result. A port entry therefore matches its master's address, which the second loop of
    ''' selectModule relies on.
    ''' </summary>
    Private Function AddressIsEqual(ad1 As iIOMI.clsAddress, ad2 As iIOMI.clsAddress) As Boolean
        If Not ad1.NodeLevel(0) = ad2.NodeLevel(0) Then
            Return False
        End If
        If Not ad1.NodeLevel(1) = ad2.NodeLevel(1) Then
            Return False
        End If
        If Not ad1.NodeLevel(2) = ad2.NodeLevel(2) Then
            Return False
        End If
        If Not ad1.NodeLevel(3) = ad2.NodeLevel(3) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Derives SelectedMaster from the selection flags in the topology. The first selected entry
    ''' decides, either as the master itself or as a port for which the master is then looked up.
    ''' </summary>
    Private Sub selectModule()
        ' Das Module aus dem Configuration Element bestimen
        SelectedMaster = -1
        SelectedPort = -1
        For i As Integer = 0 To vConfiguration.Topology.Length - 1
            If vConfiguration.Topology(i).selected Then
                ' Bit &H4 of ModuleType marks a master. A selected master ends the search at once,
                ' while a selected port goes on to the lookup below.
                If (vConfiguration.Topology(i).ModuleType And &H4) = &H4 Then
                    SelectedPort = -1
                    SelectedMaster = i
                    Exit Sub
                Else
                    SelectedPort = i
                    Exit For
                End If
            End If
        Next

        ' der Selektierte Master ist nicht der erste Master in der Kette des Topologie
        For i As Integer = 0 To vConfiguration.Topology.Length - 1
            If (vConfiguration.Topology(i).ModuleType And &H4) = &H4 Then
                If SelectedPort = -1 Then
                    SelectedMaster = i
                    Exit Sub
                Else
                    If AddressIsEqual(vConfiguration.Topology(i).SMIAddress, vConfiguration.Topology(SelectedPort).SMIAddress) Then
                        SelectedMaster = i
                        Exit Sub
                    End If
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Creates in the library every variable that ImportVariableList did not find, and writes
    ''' default values for each of its items. Variables that already exist keep their stored values.
    ''' </summary>
    Private Sub CreateVariableList()
        For i As Integer = 0 To modules.Length - 1
            For Each _var As KeyValuePair(Of String, SELLEZOVariable) In modules(i).Variables.varlist
                If Not _var.Value.isContained Then
                    Dim myVar As New iIOMI.clsVariable(modules(i).adr, _var.Value.myVar.index, _var.Value.myVar.AccessRights, _var.Value.myVar.fixed, _var.Value.myVar.complexDataType, _var.Value.myVar.itemList)
                    IOMI.CreateVariable(myVar)
                    _var.Value.isContained = True
                    For x As Integer = 0 To _var.Value.Content.Length - 1
                        ' Initialisierung der Data Variablen
                        Select Case _var.Value.myVar.index
                            ' 512 and 513 start with state 0 and no data. Every other index gets a
                            ' state from the communication state and a one-byte default.
                            Case 512, 513
                                _var.Value.Content(x).state = 0
                                ReDim _var.Value.Content(x).data(-1)
                            Case Else
                                ' Communication states other than these two leave the item's state
                                ' as it was.
                                Select Case vCommState
                                    Case iIOMI.eCommState.uninitialized
                                        _var.Value.Content(x).state = iIOMI.e_VariableState.ReadOnly
                                    Case iIOMI.eCommState.Controll
                                        _var.Value.Content(x).state = iIOMI.e_VariableState.Operation
                                End Select
                                Select Case _var.Value.myVar.index
                                    Case 0
                                        _var.Value.Content(x).data = {1}
                                    Case 259
                                        ReDim _var.Value.Content(x).data(0)
                                    Case 263
                                        ' Row 0 of the mapping table, the "0 byte" entry, so the
                                        ' default data is {0}.
                                        _var.Value.Content(x).data = PDInMapping.GetData(0)
                                    Case 264
                                        _var.Value.Content(x).data = PDOutMapping.GetData(0)

                                    Case Else
                                        ReDim _var.Value.Content(x).data(0)
                                End Select

                        End Select
                        ' Writes through the variable's own descriptor, which carries the module
                        ' address and the same index as the descriptor just created.
                        _var.Value.Write(IOMI, x)
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads every item of every module, checks it against its combobox and shows it when its
    ''' module is the one listed as selected. The result ranks Change_rejected above wrongConfValue
    ''' above NoError, and modules that are not shown still contribute to it.
    ''' </summary>
    Private Function CheckTopology() As iIOMI.eConfigError
        Dim error_result As iIOMI.eConfigError = iIOMI.eConfigError.NoError
        ' Handlers are muted so that setting comboboxes from library values here does not write
        ' those values straight back through cb_SelectedIndexChanged.
        EnableEvents = False
        For idx_Master As Integer = 0 To modules.Length - 1
            For Each _var As KeyValuePair(Of String, SELLEZOVariable) In modules(idx_Master).Variables.varlist
                For idxlist As Integer = 0 To _var.Value.Content.Length - 1
                    Dim error_code As iIOMI.eConfigError = iIOMI.eConfigError.NoError

                    ' 512 and 513 are only refreshed from the library, for
                    ' ActualizeProcessDataLength to show. They have no combobox and are never
                    ' judged.
                    If _var.Value.myVar.index = 512 Or _var.Value.myVar.index = 513 Then
                        _var.Value.Read(IOMI, idxlist)
                    Else
                        ' Every variable in varlist must still have its combobox in Controls, or
                        ' CB is Nothing and CB.Items fails. Activate removes the controls for 256,
                        ' 7, 261 and 262, and the Boolean constants and index range in
                        ' SELLEZOVariableList keep those indices out of varlist.
                        Dim CB As ComboBox = Controls(_var.Value.controlname(idxlist))
                        ' A failed read, a NotOperational item or empty data each mark the item
                        ' wrong before its value is looked at. The length test also keeps GetIdx
                        ' from throwing on an empty array.
                        If _var.Value.Read(IOMI, idxlist) <> iIOMI.eIOMIError.iOMI_OK Then
                            error_code = iIOMI.eConfigError.wrongConfValue
                        ElseIf _var.Value.Content(idxlist).state = iIOMI.e_VariableState.NotOperational Or _var.Value.Content(idxlist).data.Length < 1 Then
                            error_code = iIOMI.eConfigError.wrongConfValue
                        Else
                            Dim vData As Integer = 0
                            Dim desc_item As Byte
                            ' The port subindex passed to checkPDlengths, for example 3 for
                            ' cbPar263_3. For a complex variable, the next assignment yields the
                            ' same itemList entry that SubIndex already returned.
                            desc_item = _var.Value.SubIndex(idxlist)
                            If _var.Value.myVar.complexDataType Then
                                desc_item = _var.Value.myVar.itemList(idxlist)
                            End If
                            If _var.Value.myVar.index = 263 Then
                                vData = PDInMapping.GetIdx(_var.Value.Content(idxlist).data)
                                If Not checkPDlengths(idx_Master, desc_item, vData, PDInMapping) Then
                                    error_code = iIOMI.eConfigError.wrongConfValue
                                End If
                            ElseIf _var.Value.myVar.index = 264 Then
                                vData = PDOutMapping.GetIdx(_var.Value.Content(idxlist).data)
                                If Not checkPDlengths(idx_Master, desc_item, vData, PDOutMapping) Then
                                    error_code = iIOMI.eConfigError.wrongConfValue
                                End If
                            Else
                                ' A plain parameter stores its combobox position directly; for
                                ' example, data {3} for cbPar258_2 selects the fourth item.
                                vData = _var.Value.Content(idxlist).data(0)
                            End If
                            ' A value beyond the last combobox item, or a mapping code not in the
                            ' table (-1), is rejected as wrongConfValue.
                            If vData < 0 OrElse CB.Items.Count <= vData Then
                                error_code = iIOMI.eConfigError.wrongConfValue
                            Else
                                If idx_Master = lbModules.SelectedIndex Then
                                    CB.SelectedIndex = vData
                                End If
                            End If
                        End If
                        ' A wrong value on a fixed variable of a fixed configuration becomes
                        ' Change_rejected, and its combobox keeps what it showed. A plain wrong
                        ' value clears the combobox of the shown module.
                        If error_code = iIOMI.eConfigError.wrongConfValue And vConfiguration.fixedConfiguration And _var.Value.myVar.fixed Then
                            error_code = iIOMI.eConfigError.Change_rejected
                        End If
                        If error_code = iIOMI.eConfigError.Change_rejected Then
                            error_result = iIOMI.eConfigError.Change_rejected
                        ElseIf error_code = iIOMI.eConfigError.wrongConfValue Then
                            If idx_Master = lbModules.SelectedIndex Then
                                CB.SelectedIndex = -1
                            End If
                            If error_result <> iIOMI.eConfigError.Change_rejected Then
                                error_result = iIOMI.eConfigError.wrongConfValue
                            End If

                        End If
                    End If
                Next
            Next
        Next
        ' Restored only here, at the end of the loops.
        EnableEvents = True
        Return error_result
    End Function

    ''' <summary>
    ''' Writes the choice into the shared configuration, so that the following Actualize call reads
    ''' the master chosen in the list back through selectModule.
    ''' </summary>
    Private Sub selectTopology(indexMaster As Integer)
        Dim vaktMaster As Integer = -1
        For i As Integer = 0 To vConfiguration.Topology.Length - 1
            If (vConfiguration.Topology(i).ModuleType And &H4) = &H4 Then
                ' vaktMaster is the modules index of each master as it appears, so a master and every
                ' entry after it up to the next master get the same index. Example: for [master,
                ' 4 ports, master, 4 ports] and indexMaster 1, entries 5 to 9 are selected and 0 to 4
                ' are not. A master of another type gets -1, as do the entries before the first
                ' master, so they are selected only when indexMaster is -1.
                vaktMaster = Array.FindIndex(modules, Function(m) AddressIsEqual(m.adr, vConfiguration.Topology(i).SMIAddress))
            End If
            ' einen Master an die Stelle mit dem Index indexMaster selektieren
            vConfiguration.Topology(i).selected = (indexMaster = vaktMaster)
        Next
    End Sub
    ''' <summary>
    ''' Sets the picture for a modules index. Both device IDs use the same resource, and -1 leaves
    ''' the picture as it was.
    ''' </summary>
    Private Sub selectModule(index As Integer)
        If Not index = -1 Then
            If modules(index).DeviceID = MASTER_ID_EX600_LAB1 Then
                pbImage.Image = My.Resources.SELLEZO_EX600_LxB1_pic
            Else
                pbImage.Image = My.Resources.SELLEZO_EX600_LxB1_pic
            End If
        End If
    End Sub
    ''' <summary>
    ''' First resets every cbPar combobox and its label to disabled with no selection, and makes
    ''' every tb text box read-only. It then re-enables the labels of the shown module's variables
    ''' and, where allowed, their comboboxes.
    ''' </summary>
    Private Sub ActualizeGUI(Activate As Boolean)
        EnableEvents = False
        lblMessage.Text = ""
        Dim myobject As Control
        Dim myCB As ComboBox
        Dim Label_name As String = ""

        For Each myobject In Controls
            If myobject.Name Like "cbPar*" Then
                Label_name = myobject.Name.Replace("cbPar", "lblPar")
                ' A name ending in an underscore and one character belongs to a port; for example,
                ' cbPar258_3 becomes lblPar258_3 and then, cut by two characters, lblPar258.
                ' cbPar0 simply becomes lblPar0. The label must exist, or the Enabled call fails.
                If myobject.Name Like "cbPar*_?" Then
                    Label_name = Label_name.Substring(0, Label_name.Length - 2)
                End If
                Controls.Item(Label_name).Enabled = False
                myobject.Enabled = False
                CType(myobject, ComboBox).SelectedIndex = -1
            End If
            If myobject.Name Like "tb*" Then
                CType(myobject, TextBox).ReadOnly = True
            End If
        Next
        ' Only the module selected in lbModules is enabled. Indices 512 and 513 are left out of
        ' this step.
        For idx_Master As Integer = 0 To modules.Length - 1
            If idx_Master = lbModules.SelectedIndex Then
                For Each _var As KeyValuePair(Of String, SELLEZOVariable) In modules(idx_Master).Variables.varlist
                    For i As Integer = 0 To _var.Value.controlname.Length - 1
                        Select Case _var.Value.myVar.index
                            Case 512, 513
                            Case Else
                                Label_name = _var.Value.controlname(i).Replace("cbPar", "lblPar")
                                If _var.Value.controlname(i) Like "cbPar*_?" Then
                                    Label_name = Label_name.Substring(0, Label_name.Length - 2)
                                End If
                                Controls.Item(Label_name).Enabled = True
                                myCB = Controls(_var.Value.controlname(i))
                                ' Write-only variables, 263 and 264 as built in addVariable, keep
                                ' their comboboxes disabled, as do fixed variables of a fixed
                                ' configuration. Other comboboxes become editable only during
                                ' Activate and only while communication is uninitialized.
                                If _var.Value.myVar.AccessRights = iIOMI.eAccessRights.writeOnly Then
                                    myCB.Enabled = False
                                ElseIf vConfiguration.fixedConfiguration And _var.Value.myVar.fixed Then
                                    myCB.Enabled = False
                                Else
                                    If Activate Then
                                        myCB.Enabled = (vCommState = iIOMI.eCommState.uninitialized)
                                    End If
                                End If
                        End Select
                    Next
                Next
            End If
        Next
        EnableEvents = True
    End Sub
    ''' <summary>
    ''' Refills lbModules with one display name per module and selects the entry for SelectedMaster
    ''' with events muted, so that lbModules_SelectedIndexChanged does not start another Actualize.
    ''' </summary>
    Private Sub ActualizeInterface()
        EnableEvents = False

        lbModules.Items.Clear()
        For i As Integer = 0 To modules.Length - 1
            lbModules.Items.Add(GetNameByID(modules(i), 0))
        Next
        If modules.Length = 0 Then
            SelectedMaster = -1
            selectModule(SelectedMaster)
        Else
            For i As Integer = 0 To modules.Count - 1
                ' Maps the topology index SelectedMaster back to a modules index by node-level
                ' address; that index also serves as the list box index.
                If AddressIsEqual(modules(i).adr, vConfiguration.Topology(SelectedMaster).SMIAddress) Then
                    lbModules.SelectedIndex = i
                    selectModule(i)
                End If
            Next
        End If
        EnableEvents = True
    End Sub

    ''' <summary>
    ''' Shows the values of indices 512 and 513 of the selected module in the text boxes named by
    ''' their controlname. An index that is not in the module's list is skipped.
    ''' </summary>
    Private Sub ActualizeProcessDataLength()
        ' read process data len from variable pool
        Dim idx_Master As Integer
        Dim _key As String
        Dim _value As Integer
        Dim PDdataIndex() As UShort = {512, 513}

        For idx As Integer = 0 To 1
            For idx_Master = 0 To modules.Length - 1
                If idx_Master = lbModules.SelectedIndex Then
                    _key = modules(idx_Master).Variables.getkey(modules(idx_Master).adr, PDdataIndex(idx))
                    If modules(idx_Master).Variables.varlist.ContainsKey(_key) Then
                        Dim myVar As SELLEZOVariable = modules(idx_Master).Variables.varlist(_key)
                        Dim tb As TextBox = Controls(myVar.controlname(0))
                        With myVar.Content(0)
                            If .data.Length = 1 And (.state = iIOMI.e_VariableState.Operation Or .state = iIOMI.e_VariableState.ReadOnly) Then
                                ' Value read from variable pool
                                _value = .data(0)
                                ' An odd length is shown rounded up to the next even number; for
                                ' example, a stored 7 shows as 8, and 6 stays 6. Data that is not
                                ' exactly one byte, or that has another state, blanks the box.
                                If _value Mod 2 = 1 Then
                                    _value = _value + 1
                                End If
                                tb.Text = _value.ToString()
                            Else
                                tb.Text = ""
                            End If
                        End With
                    End If

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Ignored while EnableEvents is False. Otherwise it marks the chosen module in the topology
    ''' and reruns Actualize, including a fresh CheckTopology.
    ''' </summary>
    Private Sub lbModules_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbModules.SelectedIndexChanged
        If EnableEvents Then
            selectTopology(lbModules.SelectedIndex)
            Actualize()
        End If

    End Sub

    ''' <summary>
    ''' Entry point called with a configuration: it lays out the form, removes the controls this
    ''' device does not use, stores the arguments and runs Actualize. SetIOMI must have been called
    ''' before.
    ''' </summary>
    Public Overrides Function Activate(ByRef Configuration As iIOMI.clsConfiguration, CommState As iIOMI.eCommState, Lang As String, CheckVariableListOnly As Boolean) As iIOMI.eConfigError
        Dim vOffset As Integer
        ' Moves the module label and list up to the parameter label's height and grows the list by
        ' the same amount, so its bottom edge stays put; for example, tops of 200 and 40 give an
        ' offset of 160. After the first call the tops are equal, so later calls move nothing.
        vOffset = lblModules.Top - lblModuleParameters.Top
        lblModules.Top -= vOffset
        lbModules.Top -= vOffset
        lbModules.Height += vOffset
        ' Remove all GUI objects shown in other configurations
        Controls.Remove(lblProcessDataLength)
        Controls.Remove(lblPDInput)
        Controls.Remove(lblPDOutput)
        Controls.Remove(lblPDLenMax)
        Controls.Remove(lblPDLenConf)
        Controls.Remove(lblPDLenMaxUnit)
        Controls.Remove(lblPDLenConfUnit)
        Controls.Remove(tbPDLenMaxInput)
        Controls.Remove(tbPDLenConfInput)
        Controls.Remove(tbPDLenMaxOutput)
        Controls.Remove(tbPDLenConfOutput)
        Controls.Remove(lblPar256)
        Controls.Remove(cbPar256_1)
        Controls.Remove(cbPar256_2)
        Controls.Remove(cbPar256_3)
        Controls.Remove(cbPar256_4)
        Controls.Remove(lblPar7)
        Controls.Remove(cbPar7_1)
        Controls.Remove(cbPar7_2)
        Controls.Remove(cbPar7_3)
        Controls.Remove(cbPar7_4)
        Controls.Remove(LblPar261)
        Controls.Remove(cbPar261_1)
        Controls.Remove(cbPar261_2)
        Controls.Remove(cbPar261_3)
        Controls.Remove(cbPar261_4)
        Controls.Remove(lblPar262)
        Controls.Remove(cbPar262_1)
        Controls.Remove(cbPar262_2)
        Controls.Remove(cbPar262_3)
        Controls.Remove(cbPar262_4)

        ' The fields must be set before Actualize, which reads the configuration, the
        ' communication state and the check-only flag.
        vConfiguration = Configuration
        vLanguage = Lang
        vCommState = CommState
        vCheckVariableListOnly = CheckVariableListOnly
        ' Aufruf der Funktion Actualize
        Return Actualize()
    End Function


    ''' <summary>
    ''' Synchronises the modules and the library variable list, then, unless only the list is
    ''' checked, rebuilds the GUI and returns the result of CheckTopology.
    ''' </summary>
    Private Function Actualize() As iIOMI.eConfigError
        Dim result As iIOMI.eConfigError
        ActualizeModuleList()
        ImportVariableList()
        CreateVariableList()
        If vCheckVariableListOnly Then
            result = iIOMI.eConfigError.NoError
        Else
            ' selectModule must come before ActualizeInterface, which reads SelectedMaster.
            ' ActualizeGUI must come before CheckTopology, because it clears every combobox that
            ' CheckTopology then fills.
            selectModule()
            ActualizeInterface()
            ActualizeGUI(True)
            result = CheckTopology()
            ActualizeProcessDataLength()
        End If
        Return result
    End Function

    ''' <summary>
    ''' Clears all comboboxes and labels, then re-enables only the shown module's labels. With
    ''' Activate False, its comboboxes stay disabled.
    ''' </summary>
    Public Overrides Sub Deactivate()
        ActualizeGUI(False)
    End Sub

    ''' <summary>
    ''' Needed before Activate, because ImportVariableList and the steps after it call this object.
    ''' </summary>
    Public Overrides Sub SetIOMI(ByRef pIOMI As iIOMI)
        IOMI = pIOMI
    End Sub

    ''' <summary>
    ''' Runs UpdateConfigurationConfPDLength first and then reports cSupportsConfPDLength.
    ''' </summary>
    Public Overrides Function SupportsConfPDLength() As Boolean
        UpdateConfigurationConfPDLength()
        Return cSupportsConfPDLength
    End Function

    Private Sub UpdateConfigurationConfPDLength()
        If IsNothing(vConfiguration) Then
            Exit Sub
        End If
    End Sub

    'Helpers
    Private Function GetNameByID(SELLEZOMaster As clsSELLEZOMaster, Port As Integer) As String
        ' Builds the list box text: the node-level address text when Port is 0, or the address
        ' text with Port set otherwise, followed by the type label of the device ID. An unknown ID
        ' gives "unknown Module" with no address.
        Dim _value As String
        Dim _adr As iIOMI.clsAddress = SELLEZOMaster.adr.Copy
        Dim _text As String = ""

        If Port = 0 Then
            _text = _adr.ToString_NodeLevel
        Else
            _adr.Port = Port
            _text = _adr.ToString
        End If
        ' Text that does not already start with "(" is replaced by the node-level string in
        ' parentheses, so every known module shows its address in brackets.
        If Not Strings.Left(_text, 1) = "(" Then
            _text = "(" & SELLEZOMaster.adr.ToString_NodeLevel() & ")"
        End If
        Select Case SELLEZOMaster.DeviceID
            Case MASTER_ID_EX600_LAB1
                _value = _text & " EX600-LAB1"
            Case MASTER_ID_EX600_LBB1
                _value = _text & " EX600-LBB1"
            Case Else
                _value = "unknown Module"
        End Select

        Return _value
    End Function


    ''' <summary>
    ''' Shared handler for all parameter comboboxes. It turns the new selection into item data,
    ''' writes it to the library and refreshes the process data lengths; it does nothing while
    ''' events are muted or no module is selected.
    ''' </summary>
    Private Sub cb_SelectedIndexChanged(sender As Object)
        'Wir wird das Ereignis SelectedIndexChange der Module ausgewertet.
        If EnableEvents Then
            Dim idx_Master As Integer
            idx_Master = lbModules.SelectedIndex
            If idx_Master >= 0 Then
                Dim CB As ComboBox = CType(sender, ComboBox)
                For Each _var As KeyValuePair(Of String, SELLEZOVariable) In modules(idx_Master).Variables.varlist
                    For idxlist As Integer = 0 To _var.Value.Content.Length - 1
                        ' Each combobox belongs to exactly one item through controlname; for
                        ' example, cbPar259_3 matches index 259, item 2, which is written to
                        ' subindex 3.
                        If _var.Value.controlname(idxlist) = CB.Name Then
                            ' Hier wird überprüft, ob die Abhängigkeiten des anderen Parameters zu einem Konflikt führen
                            If CB.SelectedIndex >= 0 Then
                                ' Only 263 and 264 get a length check against the port. When the
                                ' check fails and changes are allowed, the selection is cleared,
                                ' which raises this handler again with -1 for the same combobox
                                ' before this call goes on.
                                Dim PDmap As clsPDmapping = Nothing
                                If _var.Value.myVar.index = 263 Then
                                    PDmap = PDInMapping
                                End If
                                If _var.Value.myVar.index = 264 Then
                                    PDmap = PDOutMapping
                                End If
                                Dim PDMasterport As Byte = _var.Value.SubIndex(idxlist)
                                If Not IsNothing(PDmap) AndAlso Not checkPDlengths(idx_Master, PDMasterport, CB.SelectedIndex, PDmap) Then
                                    If Not (vConfiguration.fixedConfiguration And _var.Value.myVar.fixed) Then
                                        ' Rücksetzen des Wertes, falls die Konfiguration modifiziert werden darf
                                        CB.SelectedIndex = -1
                                    End If
                                End If
                            End If
                            ' A cleared selection stores empty data with state NotOperational,
                            ' which CheckTopology later reports as wrongConfValue.
                            If CB.SelectedIndex < 0 Then
                                _var.Value.Content(idxlist).data = {}
                                _var.Value.Content(idxlist).state = iIOMI.e_VariableState.NotOperational
                            Else
                                If _var.Value.myVar.index = 263 Then
                                    _var.Value.Content(idxlist).data = PDInMapping.GetData(CB.SelectedIndex)
                                ElseIf _var.Value.myVar.index = 264 Then
                                    _var.Value.Content(idxlist).data = PDOutMapping.GetData(CB.SelectedIndex)
                                Else
                                    ' Other parameters store the combobox position itself as one
                                    ' byte; for example, position 2 gives {2}, so the order of the
                                    ' combobox items defines the encoded values.
                                    _var.Value.Content(idxlist).data = {CType(CB.SelectedIndex, Byte)}
                                End If

                                ' During communication control the new value is marked Operation;
                                ' in every other state it is marked ReadOnly.
                                If vCommState = iIOMI.eCommState.Controll Then
                                    _var.Value.Content(idxlist).state = iIOMI.e_VariableState.Operation
                                Else
                                    _var.Value.Content(idxlist).state = iIOMI.e_VariableState.ReadOnly
                                End If
                            End If
                            ' Each change is written at once, with no confirmation step.
                            _var.Value.Write(IOMI, idxlist)

                        End If
                    Next
                Next
                ' Runs once after all matches have been handled, so the text boxes show the values
                ' of the module that is currently listed as selected.
                ActualizeProcessDataLength()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each cbPar handler below only forwards to cb_SelectedIndexChanged, which finds the variable
    ''' item by the sender's name, so a new parameter combobox needs both such a handler and a
    ''' matching controlname.
    ''' </summary>
    Private Sub cbPar0_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar0.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub
    Private Sub cbPar258_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar258_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar258_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar258_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar258_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar258_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar258_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar258_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar259_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar259_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar259_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar259_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar259_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar259_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar259_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar259_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar260_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar260_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar260_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar260_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar260_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar260_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar260_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar260_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar261_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar261_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar261_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar261_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar261_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar261_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar261_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar261_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar262_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar262_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar262_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar262_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar262_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar262_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar262_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar262_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar263_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar263_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar263_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar263_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar263_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar263_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar263_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar263_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub
    Private Sub cbPar264_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar264_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar264_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar264_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar264_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar264_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar264_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar264_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar7_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar7_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar7_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar7_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar7_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar7_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar7_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar7_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar256_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar256_1.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar256_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar256_2.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar256_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar256_3.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Sub cbPar256_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPar256_4.SelectedIndexChanged
        cb_SelectedIndexChanged(sender)
    End Sub

    Private Function checkPDlengths(mModule As Integer, Port As Byte, idxPDsize As Integer, ByRef PDMapping As clsPDmapping) As Boolean
        Return True
    End Function

    Private Function getPort(var As SELLEZOVariable, item As Integer) As Byte
        Return 0
    End Function
End Class
