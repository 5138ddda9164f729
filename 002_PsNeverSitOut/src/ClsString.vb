Public Class ClsString

    ''' <summary>The default time bank, in seconds, as text.</summary>
    Public Const Time As String = "30"

    Public Const MsgTime As String = "The time bank must be a whole number of seconds from 1 to 99."

End Class
