' The forms share one UI.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: each starts from the default settings and leaves no settings file behind.
''' A test disposes its own forms and timers, on its own thread: xunit may run Dispose on another,
''' where My.Forms holds other default instances.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Protected Sub New()
        ClsSetting.ClsValue = New ClsSetting
    End Sub

    ''' <summary>
    ''' Hands every form of type T that shows while the test runs to Seen, then closes it.
    ''' </summary>
    Protected Shared Function CloseWhenShown(Of T As Form)(ByVal Seen As Action(Of T)) As Timer
        Dim Tmr As New Timer With {.Interval = 50}
        AddHandler Tmr.Tick,
            Sub()
                For Each Frm In Application.OpenForms.OfType(Of T)().Where(Function(F) F.Visible).ToList()
                    Seen(Frm)
                    Frm.Close()
                Next
            End Sub
        Tmr.Start()
        Return Tmr
    End Function

    ''' <summary>Opens FrmOpzioni as the user sees it, past its first Shown.</summary>
    Protected Shared Function ShowOptions() As FrmOpzioni
        Dim Frm As New FrmOpzioni
        Frm.Show()
        Application.DoEvents()
        Return Frm
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(ClsSetting.FilePath)
    End Sub

End Class
