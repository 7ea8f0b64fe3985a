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

    <Fact>
    Public Sub GenerateSkipsAnEmptyList()
        Using frm As New Form1
            frm.Show()
            frm.radSeperatorSpace.Checked = True
            frm.radWrapInNothing.Checked = True
            frm.txtWords1.Text = "a" & vbCrLf & "b" & vbCrLf & "c"
            frm.txtWords3.Text = "x" & vbCrLf & "y"
            frm.btnGenerate.PerformClick()
            Assert.Equal({"a x", "a y", "b x", "b y", "c x", "c y"}, frm.txtCombinations.Lines)
            Assert.Equal("6 total combinations", frm.lblTotalCombinations.Text)

            frm.txtWords1.Text = ""
            frm.btnGenerate.PerformClick()
            Assert.Equal({"x", "y"}, frm.txtCombinations.Lines)
        End Using
    End Sub

End Class
