' Stand-in for the host program's interface library ElnetoInterfaceEngine: the interface an
' options page implements, with the two members UC1 implements.
Namespace ElnetoInterfaceEngine
    Public Interface IModulePropAPI
        ReadOnly Property Dirty() As Boolean
        Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String
    End Interface
End Namespace
