''' <summary>
''' Assembly-wide ready flag and status text, readable and settable from any code in the assembly.
''' </summary>
Friend Module GlobalState

    Public IsReady As Boolean
    Public StatusMessage As String

End Module
