<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChangePassword
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblPicture = New System.Windows.Forms.Label()
        Me.LblText = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblPicture
        '
        Me.LblPicture.Location = New System.Drawing.Point(12, 12)
        Me.LblPicture.Name = "LblPicture"
        Me.LblPicture.Size = New System.Drawing.Size(40, 40)
        Me.LblPicture.TabIndex = 1
        '
        'LblText
        '
        Me.LblText.Location = New System.Drawing.Point(60, 12)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(232, 48)
        Me.LblText.TabIndex = 2
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.Color.LightGray
        Me.BtnOk.Location = New System.Drawing.Point(217, 68)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 25)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'FrmChangePassword
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(304, 105)
        Me.Controls.Add(Me.LblPicture)
        Me.Controls.Add(Me.LblText)
        Me.Controls.Add(Me.BtnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChangePassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblPicture As System.Windows.Forms.Label
    Friend WithEvents LblText As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
End Class
