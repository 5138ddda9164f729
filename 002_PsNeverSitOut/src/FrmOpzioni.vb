' A WinForms options dialog loads the shared ClsSetting.ClsValue settings into its controls on
' Load and lets the user edit them. On OK it writes them back, saves them to file and updates the
' icon of FormBackground.Pk. The integer NeverSitOut maps to three radio buttons: 1 is optForced,
' 2 is optAlways, and anything else is optDisable. The PrimaVolta flag skips bank-time validation
' until the form is Shown, so the value assigned during Load is not checked.
Option Explicit On

Imports System.Windows.Forms
Imports System.Globalization

Public Class FrmOpzioni
#Region "******* Declarations *******"
        ''' <summary>
        ''' True from construction until Shown fires; TextChanged tests it so that filling
        ''' TxtTimeBank during Load does not validate or pop up messages.
        ''' </summary>
        Private PrimaVolta As Boolean = True
#End Region

#Region "******* Sub New *******"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

#Region "******* Procedure ROUTINE *******"
        Private Sub FrmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        
        Me.Icon = ClsRoutine.imgComputer

        ' Any value other than 1 or 2, including 0 or an unexpected stored number, falls to Case
        ' Else and selects optDisable.
        Select Case ClsSetting.ClsValue.NeverSitOut
            Case 1

                Me.optForced.Checked = True

            Case 2

                Me.optAlways.Checked = True

            Case Else

                Me.optDisable.Checked = True

        End Select

        Me.chkAutoClick.Checked = ClsSetting.ClsValue.AutoClick
        Me.ChkBank.Checked = ClsSetting.ClsValue.Bank
        ' Assigning Text raises TextChanged here, but PrimaVolta is still True, so the handler
        ' exits at once.
        Me.TxtTimeBank.Text = ClsSetting.ClsValue.BankTime.ToString(CultureInfo.CurrentCulture)
        Me.ChkAddSound.Checked = ClsSetting.ClsValue.AddBankSound
        Me.chkTopBack.Checked = ClsSetting.ClsValue.TopBack

    End Sub

    Private Sub FrmOptions_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        PrimaVolta = False

    End Sub

    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ' Maps the radio state back to 2, 1 or 0, the inverse of the mapping in Load.
        If Me.optAlways.Checked Then

            ClsSetting.ClsValue.NeverSitOut = 2

        ElseIf Me.optForced.Checked Then

            ClsSetting.ClsValue.NeverSitOut = 1

        Else
            ClsSetting.ClsValue.NeverSitOut = 0
        End If

        ClsSetting.ClsValue.AutoClick = Me.chkAutoClick.Checked
        ClsSetting.ClsValue.Bank = Me.ChkBank.Checked
        ' By now TextChanged has kept the text to a number whose rounded value lies between 1 and
        ' 99, or to ClsString.Time.
        ClsSetting.ClsValue.BankTime = CType(Me.TxtTimeBank.Text, Integer)
        ClsSetting.ClsValue.AddBankSound = Me.ChkAddSound.Checked
        ClsSetting.ClsValue.TopBack = Me.chkTopBack.Checked

        'Save to file
        ClsSetting.ClsValue.Save()

        ' The icon reflects the saved mode: 0 shows imgAlert, and 1 or 2 show imgComputer.
        Select Case ClsSetting.ClsValue.NeverSitOut

            Case 0

                FormBackground.Pk.Icon = ClsRoutine.imgAlert

            Case Else

                FormBackground.Pk.Icon = ClsRoutine.imgComputer

        End Select

        Me.Close()

    End Sub

    Private Sub CmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefault.Click

        ' Resets only the controls; nothing is stored until OK. Setting TxtTimeBank.Text runs the
        ' TextChanged validation, because PrimaVolta is False by now.
        Me.optDisable.Checked = True
        Me.chkAutoClick.Checked = False
        Me.ChkBank.Checked = False
        Me.TxtTimeBank.Text = ClsString.Time
        Me.ChkAddSound.Checked = False
        Me.chkTopBack.Checked = True

    End Sub

    Private Sub TxtTimeBank_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtTimeBank.MouseClick
        
        Me.TxtTimeBank.SelectAll()
       
    End Sub

    Private Sub TxtTimeBank_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTimeBank.TextChanged

        If PrimaVolta Then

            Exit Sub

        End If

        ' An empty box is refilled with ClsString.Time. That assignment re-enters this handler,
        ' which then validates the new value.
        If Me.TxtTimeBank.Text = String.Empty Then

            Me.TxtTimeBank.Text = ClsString.Time

        End If

        If Not IsNumeric(Me.TxtTimeBank.Text) Then

            ' Clearing the text re-raises TextChanged synchronously, so the empty check refills it
            ' with ClsString.Time before the message dialog opens.
            Me.TxtTimeBank.Text = String.Empty

            FrmChangePassword.LblPicture.Image = SystemIcons.Information.ToBitmap
            FrmChangePassword.LblText.Text = ClsString.MsgTime

            FrmChangePassword.ShowDialog()

            Exit Sub

        End If

        ' The range check uses the rounded value. For example, "0.4" rounds to 0 and is rejected,
        ' while "99.4" rounds to 99 and is accepted.
        If Math.Round(CDbl(Me.TxtTimeBank.Text)) < 1 OrElse Math.Round(CDbl(Me.TxtTimeBank.Text)) > 99 Then

            Me.TxtTimeBank.Text = String.Empty

            FrmChangePassword.LblPicture.Image = SystemIcons.Information.ToBitmap
            FrmChangePassword.LblText.Text = ClsString.MsgTime

            FrmChangePassword.ShowDialog()

        End If

    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

        ' Draws a solid dark gray border around the panel's whole client rectangle.
        ControlPaint.DrawBorder(e.Graphics, New Rectangle(0, 0, Me.Panel1.Width, Me.Panel1.Height), Color.DarkGray, ButtonBorderStyle.Solid)

    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

        ControlPaint.DrawBorder(e.Graphics, New Rectangle(0, 0, Me.Panel2.Width, Me.Panel2.Height), Color.DarkGray, ButtonBorderStyle.Solid)

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click

        Me.Close()

    End Sub

    Private Sub optDisable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDisable.CheckedChanged

        ' chkTopBack is disabled while optDisable is checked and enabled for either other mode.
        ' This also runs when Load sets the radios.
        If Me.optDisable.Checked = True Then

            Me.chkTopBack.Enabled = False

        Else

            Me.chkTopBack.Enabled = True

        End If

    End Sub

    Private Sub BtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHelp.Click

        Dim FileName As String
        Dim CultureName As String = CultureInfo.CurrentCulture.TwoLetterISOLanguageName

        ' An Italian UI culture opens it_10.chm. Every other culture gets en_10.chm. Both files
        ' are in the help folder under the startup path and open at topic Opzioni.htm.
        If CultureName = "it" Then

            FileName = "it"

        Else

            FileName = "en"

        End If

        Help.ShowHelp(Me, Application.StartupPath + "\help\" + FileName + "_10.chm", HelpNavigator.Topic, "Opzioni.htm")

    End Sub

#End Region


End Class
