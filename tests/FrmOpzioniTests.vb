''' <summary>
''' Drives FrmOpzioni directly: the settings it shows, its layout, OK, Default, Cancel, the rule
''' that enables keep-on-top, selection on click, and the bank-time range check. ShowOptions shows
''' the form modelessly, so a test can set controls and press buttons itself. The settings file is
''' checked only after the form is disposed, and UiTest deletes it after each test.
''' </summary>
Public Class FrmOpzioniTests
    Inherits UiTest

    <Theory>
    <InlineData(1, "optForced")>
    <InlineData(2, "optAlways")>
    <InlineData(7, "optDisable")>
    Public Sub ShowsTheSavedSettings(ByVal Mode As Integer, ByVal Chosen As String)
        With ClsSetting.ClsValue
            .NeverSitOut = Mode
            .AutoClick = True
            .Bank = True
            .BankTime = 12
            .AddBankSound = True
        End With

        Using Frm = ShowOptions()
            ' Panel1.Controls(Chosen) finds the radio button by its Name.
            Assert.True(CType(Frm.Panel1.Controls(Chosen), RadioButton).Checked)
            ' chkTopBack is expected to be checked because the fresh ClsSetting from UiTest leaves
            ' TopBack at True.
            Assert.True(Frm.chkAutoClick.Checked AndAlso Frm.ChkBank.Checked AndAlso Frm.ChkAddSound.Checked AndAlso Frm.chkTopBack.Checked)
            Assert.Equal("12", Frm.TxtTimeBank.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpensLaidOut()
        Using Frm = ShowOptions()
            Assert.Equal("Options", Frm.Text)
            Assert.Equal(New Point(192, 272), Frm.BtnOk.Location)
            Assert.Equal("OK", Frm.BtnOk.Text)
            ' Each control must lie inside its parent's client area and overlap no sibling; the
            ' check A Is B skips comparing a control with itself.
            For Each Parent As Control In {Frm, Frm.Panel1, Frm.Panel2}
                For Each A As Control In Parent.Controls
                    Assert.True(Parent.ClientRectangle.Contains(A.Bounds), A.Name)
                    For Each B As Control In Parent.Controls
                        Assert.True(A Is B OrElse Not A.Bounds.IntersectsWith(B.Bounds), A.Name & " " & B.Name)
                    Next
                Next
            Next
        End Using
    End Sub

    <Theory>
    <InlineData("optDisable", 0, False)>
    <InlineData("optForced", 1, True)>
    <InlineData("optAlways", 2, True)>
    Public Sub OkSavesAndSetsTheTrayIcon(ByVal Chosen As String, ByVal Mode As Integer, ByVal Computer As Boolean)
        ' Background is created so that OK has a tray icon to set: Disabled should give the alert
        ' icon, and Forced or Always the computer icon.
        Using Background = Global.PsNeverSitOut.My.MyProject.Forms.FormBackground, Frm = ShowOptions()
            CType(Frm.Panel1.Controls(Chosen), RadioButton).Checked = True
            Frm.chkAutoClick.Checked = True
            Frm.ChkBank.Checked = True
            Frm.TxtTimeBank.Text = "45"
            Frm.ChkAddSound.Checked = True
            Frm.chkTopBack.Checked = False
            Frm.BtnOk.PerformClick()
            Assert.True(Frm.IsDisposed)
            Assert.Same(If(Computer, ClsRoutine.imgComputer, ClsRoutine.imgAlert), Background.Pk.Icon)
        End Using

        ' Load reads back the file that OK wrote, not the shared instance, so these asserts prove
        ' the values reached the disk.
        Dim Saved = ClsSetting.Load()
        Assert.Equal(Mode, Saved.NeverSitOut)
        Assert.True(Saved.AutoClick AndAlso Saved.Bank AndAlso Saved.AddBankSound)
        Assert.Equal(45, Saved.BankTime)
        Assert.False(Saved.TopBack)
    End Sub

    <Fact>
    Public Sub DefaultPutsTheDefaultsAndSavesNothing()
        With ClsSetting.ClsValue
            .NeverSitOut = 2
            .AutoClick = True
            .Bank = True
            .BankTime = 45
            .AddBankSound = True
            .TopBack = False
        End With

        Using Frm = ShowOptions()
            Frm.BtnDefault.PerformClick()
            Assert.True(Frm.optDisable.Checked)
            Assert.False(Frm.chkAutoClick.Checked OrElse Frm.ChkBank.Checked OrElse Frm.ChkAddSound.Checked)
            Assert.Equal(ClsString.Time, Frm.TxtTimeBank.Text)
            Assert.True(Frm.chkTopBack.Checked)
        End Using

        ' Default only refills the controls: no file appears, and ClsValue still holds mode 2.
        Assert.False(File.Exists(ClsSetting.FilePath))
        Assert.Equal(2, ClsSetting.ClsValue.NeverSitOut)
    End Sub

    <Fact>
    Public Sub CancelClosesAndSavesNothing()
        Using Frm = ShowOptions()
            Frm.optAlways.Checked = True
            Frm.BtnCancel.PerformClick()
            Assert.True(Frm.IsDisposed)
        End Using

        Assert.False(File.Exists(ClsSetting.FilePath))
        ' Cancel leaves ClsValue at the default mode 0.
        Assert.Equal(0, ClsSetting.ClsValue.NeverSitOut)
    End Sub

    <Fact>
    Public Sub KeepOnTopIsGreyedOutWhileDisabled()
        Using Frm = ShowOptions()
            Assert.False(Frm.chkTopBack.Enabled)
            Frm.optForced.Checked = True
            Assert.True(Frm.chkTopBack.Enabled)
            Frm.optAlways.Checked = True
            Assert.True(Frm.chkTopBack.Enabled)
            Frm.optDisable.Checked = True
            Assert.False(Frm.chkTopBack.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClickInTheBankTimeSelectsIt()
        Using Frm = ShowOptions()
            Frm.TxtTimeBank.Text = "45"
            ' OnMouseClick is Protected, so reflection raises a left click at (2, 2); selecting
            ' all of "45" gives a SelectionLength of 2.
            GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(Frm.TxtTimeBank, {New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)})
            Assert.Equal(2, Frm.TxtTimeBank.SelectionLength)
        End Using
    End Sub

    <Theory>
    <InlineData("", ClsString.Time, 0)>
    <InlineData("abc", ClsString.Time, 1)>
    <InlineData("0", ClsString.Time, 1)>
    <InlineData("100", ClsString.Time, 1)>
    <InlineData("99999999999", ClsString.Time, 1)>
    <InlineData("99", "99", 0)>
    Public Sub BankTimeOutside1To99IsReplaced(ByVal Typed As String, ByVal Kept As String, ByVal Messages As Integer)
        Dim Shown As New List(Of String)
        ' CloseWhenShown records each message's text and whether it has a picture, then closes the
        ' message.
        Using Message = Global.PsNeverSitOut.My.MyProject.Forms.FrmChangePassword,
              Closer = CloseWhenShown(Of FrmChangePassword)(Sub(Msg) Shown.Add($"{Msg.LblText.Text} {Msg.LblPicture.Image IsNot Nothing}")),
              Frm = ShowOptions()
            ' The text starts from a valid value other than Typed, so that the next assignment
            ' always changes it.
            Frm.TxtTimeBank.Text = "45"
            Frm.TxtTimeBank.Text = Typed
            Assert.Equal(Kept, Frm.TxtTimeBank.Text)
        End Using
        Assert.Equal(Enumerable.Repeat(ClsString.MsgTime & " True", Messages), Shown)
    End Sub

End Class
