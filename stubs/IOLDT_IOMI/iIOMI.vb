' Stand-in for the host tool's interface assembly: the variable pool interface and the types nested in
' it, with only the members that ucIOMI uses. The host tool itself can't be had.
Public Interface iIOMI

    Enum eCommState
        uninitialized = 0
        Controll
    End Enum

    Enum eConfigError
        NoError
        wrongConfValue
        Change_rejected
    End Enum

    Enum eIOMIError
        iOMI_OK
        VariableNotFound
    End Enum

    Enum eAccessRights
        readWrite
        [writeOnly]
    End Enum

    Enum e_VariableState
        [ReadOnly]
        Operation
        NotOperational
    End Enum

    Class clsAddress
        Public NodeLevel(3) As Byte
        Public Port As Integer

        Public Function ToString_NodeLevel() As String
            Return String.Join(".", NodeLevel)
        End Function

        Public Overrides Function ToString() As String
            Return ToString_NodeLevel() & ":" & Port.ToString
        End Function

        Public Function Copy() As clsAddress
            Dim _adr As New clsAddress
            _adr.NodeLevel = CType(NodeLevel.Clone, Byte())
            _adr.Port = Port
            Return _adr
        End Function
    End Class

    Class clsMasterInfo
        Public MasterId As UInteger
    End Class

    Class clsPortConfig
    End Class

    Class clsTopologyEntry
        Public SMIAddress As clsAddress
        Public ModuleType As Integer
        ''' <summary>Nothing on a port entry.</summary>
        Public MasterInfo As clsMasterInfo
        Public PortConfig As clsPortConfig
        Public selected As Boolean
    End Class

    Class clsConfiguration
        Public Topology() As clsTopologyEntry
        Public fixedConfiguration As Boolean
    End Class

    Class clsVariable
        Public address As clsAddress
        Public index As UShort
        Public AccessRights As eAccessRights
        Public fixed As Boolean
        Public complexDataType As Boolean
        Public itemList() As Byte

        Public Sub New(address As clsAddress, index As UShort, AccessRights As eAccessRights, fixed As Boolean, complexDataType As Boolean, itemList() As Byte)
            Me.address = address
            Me.index = index
            Me.AccessRights = AccessRights
            Me.fixed = fixed
            Me.complexDataType = complexDataType
            Me.itemList = itemList
        End Sub
    End Class

    Class clsVariableContent
        Public subindex As Byte
        Public state As e_VariableState
        Public data() As Byte
    End Class

    Function ReadVarListLength() As Integer
    Function ReadVarListEntry(idx As Integer) As clsVariable
    Sub RemoveVarListEntry(idx As Integer)
    Sub CreateVariable(var As clsVariable)
    Function ReadVariable(var As clsVariable, subindex As Byte, content As clsVariableContent) As eIOMIError
    Function WriteVariable(var As clsVariable, subindex As Byte, content As clsVariableContent) As eIOMIError
End Interface
