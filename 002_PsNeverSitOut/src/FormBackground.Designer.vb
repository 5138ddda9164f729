<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBackground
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
        Me.components = New System.ComponentModel.Container()
        Me.Pk = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MnuPk = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPk.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pk
        '
        Me.Pk.ContextMenuStrip = Me.MnuPk
        Me.Pk.Text = "Never sit out"
        Me.Pk.Visible = True
        '
        'MnuPk
        '
        Me.MnuPk.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOptions, Me.MnuExit})
        Me.MnuPk.Name = "MnuPk"
        '
        'MnuOptions
        '
        Me.MnuOptions.Name = "MnuOptions"
        Me.MnuOptions.Text = "Options"
        '
        'MnuExit
        '
        Me.MnuExit.Name = "MnuExit"
        Me.MnuExit.Text = "Exit"
        '
        'FormBackground
        '
        Me.ClientSize = New System.Drawing.Size(120, 40)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormBackground"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.MnuPk.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pk As System.Windows.Forms.NotifyIcon
    Friend WithEvents MnuPk As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuExit As System.Windows.Forms.ToolStripMenuItem
End Class
