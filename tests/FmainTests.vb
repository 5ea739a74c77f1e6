Imports WindowsApplication1

Public Class FmainTests
    Implements IDisposable

    Private ReadOnly f As Fmain

    Public Sub New()
        Dim s = WindowsApplication1.My.MySettings.Default
        s.MyBestCount = 0
        s.myBestLever = 1
        f = New Fmain()
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    <Fact>
    Public Sub FirstLevelShowsHoverTargetBelowScore()
        Assert.Equal("鼠标练习器1.0", f.Text)
        Assert.Equal("第1关", f.BtLever.Text)
        f.BtLever.PerformClick()
        Assert.False(f.BtLever.Visible)
        Assert.True(f.Pa.Visible)
        Assert.True(f.Pa.Top >= f.Lbws.Bottom)
        Assert.True(f.TimerUp.Enabled)
        Assert.True(f.TimerSum.Enabled)
    End Sub
End Class
