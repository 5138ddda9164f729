''' <summary>
''' A small modal message: a picture, a text and OK.
''' </summary>
Public Class FrmChangePassword

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        Me.Close()

    End Sub

End Class
