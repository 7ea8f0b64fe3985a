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

    <Fact>
    Public Sub SettingsSurviveANewStart()
        Try
            Using frm As New Form1
                frm.Show()
                frm.radSeperatorPlus.Checked = True
                frm.txtCustom.Text = "_"
                frm.radWrapInQuotes.Checked = True
                ' What Form1_FormClosing does before it ends the program
                GetType(Form1).GetMethod("SaveSettings", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
            End Using
            Using frm As New Form1
                frm.Show()
                Assert.True(frm.radSeperatorPlus.Checked)
                Assert.Equal("_", frm.txtCustom.Text)
                Assert.True(frm.radWrapInQuotes.Checked)
            End Using
        Finally
            IO.File.Delete(strProgramDataFolder & "\" & "Settings.txt")
        End Try
    End Sub

End Class
