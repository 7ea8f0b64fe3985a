' Form1's jobs as a user reaches them. Form1 is shown, never closed: closing it ends the program
' (KillApp), and with it the test run.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    <Fact>
    Public Sub StartTakesTitleAndAdsFromResources()
        Using frm As New Form1
            frm.Show()
            Assert.Equal("My Keyword Tool", frm.Text)
            Assert.True(frm.picBottomAd.Visible And frm.picLeftAd.Visible And frm.picRightAd.Visible)
            Assert.Equal(1089, frm.ClientSize.Width)
        End Using
    End Sub

End Class
