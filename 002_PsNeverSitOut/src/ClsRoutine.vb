''' <summary>
''' The program's icons: blank placeholder squares embedded in PsNeverSitOut, one colour each.
''' </summary>
Public Class ClsRoutine

    Public Shared ReadOnly imgComputer As New Icon(GetType(ClsRoutine), "computer.ico")
    Public Shared ReadOnly imgAlert As New Icon(GetType(ClsRoutine), "alert.ico")

End Class
