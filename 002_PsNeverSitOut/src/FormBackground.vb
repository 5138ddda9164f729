''' <summary>
''' The program's main form: it stays hidden, and the program lives in the tray through Pk.
''' </summary>
Public Class FormBackground

    Private Sub FormBackground_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Mode 0 (disabled) shows the alert icon in the tray, and modes 1 and 2 show the computer
        ' icon, as FrmOpzioni's OK sets it.
        If ClsSetting.ClsValue.NeverSitOut = 0 Then

            Me.Pk.Icon = ClsRoutine.imgAlert

        Else

            Me.Pk.Icon = ClsRoutine.imgComputer

        End If

    End Sub

    Private Sub FormBackground_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.Hide()

    End Sub

    ''' <summary>
    ''' Takes Pk out of the tray with the form: Mono's NotifyIcon does not join the container it
    ''' is given, so the form's components would not dispose it.
    ''' </summary>
    Private Sub FormBackground_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        Me.Pk.Dispose()

    End Sub

    Private Sub MnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuOptions.Click

        Using Frm As New FrmOpzioni

            Frm.ShowDialog()

        End Using

    End Sub

    ''' <summary>
    ''' Closing the main form ends the program (ShutDownStyle AfterMainFormCloses).
    ''' </summary>
    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExit.Click

        Me.Close()

    End Sub

End Class
