' Stand-in for the host tool's variable pool: a plain list of variables, each with its contents by
' subindex. A variable is found by its address (node levels and port) and index.
Public Class clsVariablePool
    Implements iIOMI

    Public Class clsEntry
        Public Variable As iIOMI.clsVariable
        Public Contents As New SortedDictionary(Of Byte, iIOMI.clsVariableContent)
    End Class

    Public ReadOnly Entries As New List(Of clsEntry)

    Private Function Find(var As iIOMI.clsVariable) As clsEntry
        Return Entries.Find(Function(e) e.Variable.address.ToString = var.address.ToString AndAlso e.Variable.index = var.index)
    End Function

    Public Function ReadVarListLength() As Integer Implements iIOMI.ReadVarListLength
        Return Entries.Count
    End Function

    Public Function ReadVarListEntry(idx As Integer) As iIOMI.clsVariable Implements iIOMI.ReadVarListEntry
        Return Entries(idx).Variable
    End Function

    Public Sub RemoveVarListEntry(idx As Integer) Implements iIOMI.RemoveVarListEntry
        Entries.RemoveAt(idx)
    End Sub

    Public Sub CreateVariable(var As iIOMI.clsVariable) Implements iIOMI.CreateVariable
        Entries.Add(New clsEntry With {.Variable = var})
    End Sub

    Public Function ReadVariable(var As iIOMI.clsVariable, subindex As Byte, content As iIOMI.clsVariableContent) As iIOMI.eIOMIError Implements iIOMI.ReadVariable
        Dim entry As clsEntry = Find(var)
        If entry Is Nothing Then
            Return iIOMI.eIOMIError.VariableNotFound
        End If
        Dim stored As iIOMI.clsVariableContent = Nothing
        If entry.Contents.TryGetValue(subindex, stored) Then
            content.state = stored.state
            content.data = CType(stored.data.Clone, Byte())
        Else
            content.data = New Byte() {}
        End If
        Return iIOMI.eIOMIError.iOMI_OK
    End Function

    Public Function WriteVariable(var As iIOMI.clsVariable, subindex As Byte, content As iIOMI.clsVariableContent) As iIOMI.eIOMIError Implements iIOMI.WriteVariable
        Dim entry As clsEntry = Find(var)
        If entry Is Nothing Then
            Return iIOMI.eIOMIError.VariableNotFound
        End If
        entry.Contents(subindex) = New iIOMI.clsVariableContent With {.subindex = subindex, .state = content.state, .data = CType(content.data.Clone, Byte())}
        Return iIOMI.eIOMIError.iOMI_OK
    End Function
End Class
