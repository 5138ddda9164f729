''' <summary>
''' Checks the built program end to end: that App.exe keeps running under mono, that the hidden main
''' form shows the tray icon for the saved mode and closes on Exit, that Options opens with the
''' saved settings, and that each help file beside the program names the Options topic. UiTest's
''' constructor resets ClsSetting.ClsValue to defaults before each test.
''' </summary>
Public Class AppTests
    Inherits UiTest

    Private Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    <Fact>
    Public Sub AppStartsAndKeepsRunning()
        ' The path is wrapped in quotes so that a folder with spaces stays one argument to mono.
        Using App As Process = Process.Start("mono", """" & Path.Combine(Folder, "App.exe") & """")
            Try
                ' WaitForExit returns False if the process is still alive after 5000 ms, which is
                ' the passing case.
                Assert.False(App.WaitForExit(5000))
            Finally
                If Not App.HasExited Then App.Kill()
            End Try
        End Using
    End Sub

    <Theory>
    <InlineData(0, False)>
    <InlineData(2, True)>
    Public Sub BackgroundShowsTheSavedModeAndExitCloses(ByVal Mode As Integer, ByVal Computer As Boolean)
        ' Set before the form loads, because Load reads the mode once: 0 should give the alert
        ' icon, 2 the computer icon.
        ClsSetting.ClsValue.NeverSitOut = Mode
        Using Background = Global.PsNeverSitOut.My.MyProject.Forms.FormBackground
            Background.Show()
            ' DoEvents lets Shown run, where the form hides itself, so Visible is False
            ' afterwards.
            Application.DoEvents()

            Assert.False(Background.Visible)
            Assert.Same(If(Computer, ClsRoutine.imgComputer, ClsRoutine.imgAlert), Background.Pk.Icon)
            Assert.Equal({"Options", "Exit"}, Background.Pk.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(I) I.Text))

            Background.MnuExit.PerformClick()
            ' Closing a shown modeless form disposes it, so IsDisposed proves that Exit closed the
            ' form.
            Assert.True(Background.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsFromTheTrayShowsTheSavedSettings()
        ClsSetting.ClsValue.BankTime = 45
        ClsSetting.ClsValue.TopBack = False
        Dim Shown As FrmOpzioni = Nothing
        Dim State As String = Nothing
        ' MnuOptions opens FrmOpzioni with ShowDialog, which blocks; the timer from CloseWhenShown
        ' records the dialog's state and closes it so that PerformClick can return.
        Using Background = Global.PsNeverSitOut.My.MyProject.Forms.FormBackground,
              Closer = CloseWhenShown(Of FrmOpzioni)(
                Sub(Frm)
                    Shown = Frm
                    State = $"{Frm.optDisable.Checked} {Frm.TxtTimeBank.Text} {Frm.chkTopBack.Checked}"
                End Sub)
            Background.MnuOptions.PerformClick()
        End Using

        Assert.Equal("True 45 False", State)
        Assert.Same(ClsRoutine.imgComputer, Shown.Icon)
        Assert.True(Shown.IsDisposed)
    End Sub

    <Theory>
    <InlineData("en_10.chm")>
    <InlineData("it_10.chm")>
    Public Sub HelpIsBesideTheProgramWithItsTopic(ByVal Name As String)
        Assert.True(File.Exists(Path.Combine(Folder, "App.exe")))
        ' Reading the bytes as ASCII lets the topic path be found in the compiled help file
        ' without parsing its format.
        Dim Chm As String = System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(Path.Combine(Folder, "help", Name)))
        Assert.Contains("/Opzioni.htm", Chm)
    End Sub

End Class
