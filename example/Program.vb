' Stand-in for the host tool: builds a topology from the master device IDs on the command line
' (e.g. "59 60"), hands the panel a variable pool, activates it in a window, and prints the pool when
' the window closes.
Module Program

    Sub Main(args As String())
        Dim topology As New List(Of iIOMI.clsTopologyEntry)
        For n As Integer = 1 To args.Length
            For port As Integer = 0 To 4
                Dim entry As New iIOMI.clsTopologyEntry
                entry.SMIAddress = New iIOMI.clsAddress With {.Port = port}
                entry.SMIAddress.NodeLevel(0) = CByte(n)
                If port = 0 Then
                    entry.ModuleType = &H4
                    entry.MasterInfo = New iIOMI.clsMasterInfo With {.MasterId = CUInt(args(n - 1))}
                Else
                    entry.PortConfig = New iIOMI.clsPortConfig
                End If
                topology.Add(entry)
            Next
        Next
        If topology.Count > 0 Then topology(0).selected = True
        Dim configuration As New iIOMI.clsConfiguration With {.Topology = topology.ToArray}

        Dim pool As New clsVariablePool
        Dim panel As New ZALDETO.ucIOMI
        panel.SetIOMI(pool)
        Console.WriteLine("Activate: " & panel.Activate(configuration, iIOMI.eCommState.uninitialized, "en", False).ToString)

        Dim window As New Form With {.Text = "ucIOMI", .ClientSize = panel.Size}
        window.Controls.Add(panel)
        AddHandler window.FormClosing, Sub() panel.Deactivate()
        Application.Run(window)

        For Each entry As clsVariablePool.clsEntry In pool.Entries
            For Each content As iIOMI.clsVariableContent In entry.Contents.Values
                Console.WriteLine(entry.Variable.address.ToString & " index " & entry.Variable.index & " subindex " & content.subindex & " " & content.state.ToString & " data " & BitConverter.ToString(content.data))
            Next
        Next
    End Sub
End Module
