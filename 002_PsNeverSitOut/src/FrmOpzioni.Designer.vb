<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOpzioni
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOpzioni))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkAutoClick = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TxtTimeBank = New System.Windows.Forms.TextBox()
        Me.ChkBank = New System.Windows.Forms.CheckBox()
        Me.ChkAddSound = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optDisable = New System.Windows.Forms.RadioButton()
        Me.optForced = New System.Windows.Forms.RadioButton()
        Me.optAlways = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkTopBack = New System.Windows.Forms.CheckBox()
        Me.BtnHelp = New System.Windows.Forms.Button()
        Me.BtnDefault = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.chkAutoClick)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.ChkBank)
        Me.Panel2.Controls.Add(Me.ChkAddSound)
        Me.Panel2.Controls.Add(Me.Label12)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Name = "Label1"
        '
        'chkAutoClick
        '
        resources.ApplyResources(Me.chkAutoClick, "chkAutoClick")
        Me.chkAutoClick.Name = "chkAutoClick"
        Me.chkAutoClick.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TxtTimeBank)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'TxtTimeBank
        '
        Me.TxtTimeBank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTimeBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TxtTimeBank, "TxtTimeBank")
        Me.TxtTimeBank.Name = "TxtTimeBank"
        '
        'ChkBank
        '
        resources.ApplyResources(Me.ChkBank, "ChkBank")
        Me.ChkBank.Name = "ChkBank"
        Me.ChkBank.UseVisualStyleBackColor = True
        '
        'ChkAddSound
        '
        resources.ApplyResources(Me.ChkAddSound, "ChkAddSound")
        Me.ChkAddSound.Name = "ChkAddSound"
        Me.ChkAddSound.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.SteelBlue
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.optDisable)
        Me.Panel1.Controls.Add(Me.optForced)
        Me.Panel1.Controls.Add(Me.optAlways)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.chkTopBack)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'optDisable
        '
        resources.ApplyResources(Me.optDisable, "optDisable")
        Me.optDisable.Name = "optDisable"
        Me.optDisable.TabStop = True
        Me.optDisable.UseVisualStyleBackColor = True
        '
        'optForced
        '
        resources.ApplyResources(Me.optForced, "optForced")
        Me.optForced.Name = "optForced"
        Me.optForced.TabStop = True
        Me.optForced.UseVisualStyleBackColor = True
        '
        'optAlways
        '
        resources.ApplyResources(Me.optAlways, "optAlways")
        Me.optAlways.Name = "optAlways"
        Me.optAlways.TabStop = True
        Me.optAlways.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SteelBlue
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'chkTopBack
        '
        resources.ApplyResources(Me.chkTopBack, "chkTopBack")
        Me.chkTopBack.Name = "chkTopBack"
        Me.chkTopBack.UseVisualStyleBackColor = True
        '
        'BtnHelp
        '
        Me.BtnHelp.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.BtnHelp, "BtnHelp")
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.UseVisualStyleBackColor = False
        '
        'BtnDefault
        '
        Me.BtnDefault.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.BtnDefault, "BtnDefault")
        Me.BtnDefault.Name = "BtnDefault"
        Me.BtnDefault.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.BtnOk, "BtnOk")
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'FrmOpzioni
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.Controls.Add(Me.BtnHelp)
        Me.Controls.Add(Me.BtnDefault)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOpzioni"
        Me.TopMost = True
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TxtTimeBank As System.Windows.Forms.TextBox
    Friend WithEvents ChkBank As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddSound As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optDisable As System.Windows.Forms.RadioButton
    Friend WithEvents optForced As System.Windows.Forms.RadioButton
    Friend WithEvents optAlways As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnHelp As System.Windows.Forms.Button
    Friend WithEvents BtnDefault As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents chkAutoClick As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkTopBack As System.Windows.Forms.CheckBox
End Class
