' Stand-in for the host tool's interface assembly: the base class of a configuration panel, with the
' members the host calls. The host tool itself can't be had.
Public MustInherit Class clsUcIOMI
    Inherits UserControl

    Public MustOverride Function Activate(ByRef Configuration As iIOMI.clsConfiguration, CommState As iIOMI.eCommState, Lang As String, CheckVariableListOnly As Boolean) As iIOMI.eConfigError
    Public MustOverride Sub Deactivate()
    Public MustOverride Sub SetIOMI(ByRef pIOMI As iIOMI)
    Public MustOverride Function SupportsConfPDLength() As Boolean
End Class
