' Form1's jobs as a user reaches them. Form1 is shown, never closed: closing it ends the program
' (KillApp), and with it the test run.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Several tests here change the process's current directory or the settings file, so they depend
''' on the serial runs set by the assembly attribute above.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub StartTakesTitleAndAdsFromResources()
        Using frm As New Form1
            frm.Show()
            Assert.Equal("My Keyword Tool", frm.Text)
            Assert.True(frm.picBottomAd.Visible And frm.picLeftAd.Visible And frm.picRightAd.Visible)
            ' With the default resources all three ads are shown, and the client area is then 1089
            ' wide.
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
            ' A fresh Form1 reads the saved file at load, so matching values show that the three
            ' choices made the round trip.
            Using frm As New Form1
                frm.Show()
                Assert.True(frm.radSeperatorPlus.Checked)
                Assert.Equal("_", frm.txtCustom.Text)
                Assert.True(frm.radWrapInQuotes.Checked)
            End Using
        Finally
            ' Deleting the file in Finally keeps later tests starting from default settings, even
            ' when an assertion failed.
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
            ' List 2 is left untouched and still holds its placeholder, so generation uses only
            ' lists 1 and 3: 3 × 2 = 6 lines.
            frm.btnGenerate.PerformClick()
            Assert.Equal({"a x", "a y", "b x", "b y", "c x", "c y"}, frm.txtCombinations.Lines)
            Assert.Equal("6 total combinations", frm.lblTotalCombinations.Text)

            ' With list 1 emptied as well, only list 3 remains, and each of its words becomes a
            ' line on its own.
            frm.txtWords1.Text = ""
            frm.btnGenerate.PerformClick()
            Assert.Equal({"x", "y"}, frm.txtCombinations.Lines)
        End Using
    End Sub

    ' A key released in a word box, as the user's typing raises it
    Private Sub ReleaseKey(ByVal txtBox As TextBox)
        ' OnKeyUp is protected, so reflection raises the same KeyUp handler that the user's typing
        ' would.
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(txtBox, {New KeyEventArgs(Keys.A)})
    End Sub

    <Fact>
    Public Sub KeyReleaseRecountsCombinations()
        Using frm As New Form1
            frm.Show()
            ' List 2 keeps its placeholder and counts as 1; the blank and placeholder lines of list 1 are dropped
            frm.txtWords1.Text = "a" & vbCrLf & vbCrLf & "Enter keywords here too" & vbCrLf & "b"
            frm.txtWords3.Text = "x" & vbCrLf & "y" & vbCrLf & "z"
            ReleaseKey(frm.txtWords1)
            ' Traced: list 1 keeps a and b (2), the placeholder in list 2 counts as 1, and list 3
            ' gives 3, so 2 × 1 × 3 = 6.
            Assert.Equal("6 total combinations", frm.lblTotalCombinations.Text)

            frm.txtWords1.Text = ""
            frm.txtWords3.Text = ""
            ReleaseKey(frm.txtWords3)
            ' Once lists 1 and 3 are empty the count is 0, even though list 2 still counted as 1
            ' before.
            Assert.Equal("0 total combinations", frm.lblTotalCombinations.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnteringAWordBoxClearsThePlaceholder()
        Using frm As New Form1
            frm.Show()
            ' Focus raises the box's Enter event, which clears the placeholder and turns the text
            ' black; list 1 never gets focus, so it keeps its placeholder.
            frm.txtWords2.Focus()
            Assert.Equal("", frm.txtWords2.Text)
            Assert.Equal(Color.Black, frm.txtWords2.ForeColor)
            Assert.Equal("Enter keywords here", frm.txtWords1.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("radSeperatorNothing", "radWrapInQuotes", """acd""|""bcd""", """ac""|""bc""", """a""|""b""")>
    <InlineData("radSeperatorSpace", "radWrapInBrackets", "[a c d]|[b c d]", "[a c]|[b c]", "[a]|[b]")>
    <InlineData("radSeperatorMinus", "radWrapInNothing", "a-c-d|b-c-d", "a-c|b-c", "a|b")>
    <InlineData("radSeperatorPlus", "radWrapInBrackets", "[a+c+d]|[b+c+d]", "[a+c]|[b+c]", "[a]|[b]")>
    Public Sub GenerateJoinsAndWrapsEachCombination(strSeperator As String, strWrap As String, strThreeLists As String, strTwoLists As String, strOneList As String)
        ' Each row gives one separator and one wrap, then the expected output for three, two and
        ' one filled lists, with lines joined by "|".
        Using frm As New Form1
            frm.Show()
            ' The radio buttons are found by name in their containers: separators in pnlMain,
            ' wraps in Panel1.
            CType(frm.pnlMain.Controls(strSeperator), RadioButton).Checked = True
            CType(frm.Panel1.Controls(strWrap), RadioButton).Checked = True
            frm.txtWords1.Text = "a" & vbCrLf & "b"
            frm.txtWords2.Text = "c"
            frm.txtWords3.Text = "d"
            frm.btnGenerate.PerformClick()
            Assert.Equal(strThreeLists, String.Join("|", frm.txtCombinations.Lines))

            frm.txtWords3.Text = ""
            frm.btnGenerate.PerformClick()
            Assert.Equal(strTwoLists, String.Join("|", frm.txtCombinations.Lines))

            frm.txtWords2.Text = ""
            frm.btnGenerate.PerformClick()
            Assert.Equal(strOneList, String.Join("|", frm.txtCombinations.Lines))
        End Using
    End Sub

    <Fact>
    Public Sub CustomSeparatorShowsItsBoxAndJoinsTheWords()
        Using frm As New Form1
            frm.Show()
            frm.radWrapInNothing.Checked = True
            ' Plus is checked before Custom, so Custom is reached by a change from another
            ' separator.
            frm.radSeperatorPlus.Checked = True
            frm.radSeperatorCustom.Checked = True
            Assert.True(frm.txtCustom.Visible)
            Assert.True(frm.txtCustom.Focused)

            ' The spaces around the underscore are kept in the output, as "a _ c _ e" shows; 1 × 2
            ' × 1 gives two lines.
            frm.txtCustom.Text = " _ "
            frm.txtWords1.Text = "a"
            frm.txtWords2.Text = "c" & vbCrLf & "d"
            frm.txtWords3.Text = "e"
            frm.btnGenerate.PerformClick()
            Assert.Equal({"a _ c _ e", "a _ d _ e"}, frm.txtCombinations.Lines)

            ' Choosing any other separator hides the custom box again.
            frm.radSeperatorMinus.Checked = True
            Assert.False(frm.txtCustom.Visible)
        End Using
    End Sub

    <Theory>
    <InlineData(False, False, False, 728, 0)>
    <InlineData(True, False, False, 763, 0)>
    <InlineData(False, True, False, 919, 181)>
    <InlineData(False, False, True, 928, 0)>
    Public Sub AdFlagsSetTheLayout(blnBottom As Boolean, blnLeft As Boolean, blnRight As Boolean, intWidth As Integer, intPanelLeft As Integer)
        ' Each row gets its own folder, named after its expected width, so the rows' resource
        ' files never collide.
        Dim strFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "KeywordToolAds" & intWidth)
        Dim strStartFolder As String = Environment.CurrentDirectory
        IO.Directory.CreateDirectory(strFolder)
        ' Form1 reads these keys from a resources.resx in the current directory, which is why the
        ' directory is switched to this folder below.
        Using resxWriter As New Resources.ResXResourceWriter(IO.Path.Combine(strFolder, "resources.resx"))
            resxWriter.AddResource("txtName", "Ads")
            resxWriter.AddResource("chkInsertBottomAd", blnBottom)
            resxWriter.AddResource("chkInsertLeftAd", blnLeft)
            resxWriter.AddResource("chkInsertRightAd", blnRight)
        End Using
        Environment.CurrentDirectory = strFolder
        Try
            Using frm As New Form1
                frm.Show()
                Assert.Equal({blnBottom, blnLeft, blnRight}, {frm.picBottomAd.Visible, frm.picLeftAd.Visible, frm.picRightAd.Visible})
                Assert.Equal(intWidth, frm.Width)
                ' Only the left ad moves the main panel: 181 with it shown, 0 otherwise.
                Assert.Equal(intPanelLeft, frm.pnlMain.Left)
            End Using
        Finally
            ' Restoring the directory and deleting the folder in Finally keeps a failed row from
            ' affecting later tests.
            Environment.CurrentDirectory = strStartFolder
            IO.Directory.Delete(strFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheNamesAndOkClosesIt()
        Using frm As New Form1
            frm.Show()
            Dim strShown As String = ""
            ' The dialog is modal, so this timer ticks on the UI thread inside the dialog's
            ' message loop and stands in for the user.
            Dim tmrDialog As New Timer With {.Interval = 100}
            AddHandler tmrDialog.Tick, Sub()
                                           ' The timer is stopped first, so the handler runs once.
                                           tmrDialog.Stop()
                                           ' Single also checks that exactly one About dialog is
                                           ' open.
                                           Dim frmDialog As frmAbout = Application.OpenForms.OfType(Of frmAbout).Single()
                                           strShown = frmDialog.lblSoftwareName.Text & "|" & frmDialog.lblCompanyName.Text
                                           frmDialog.btnOK.PerformClick()
                                       End Sub
            tmrDialog.Start()
            ' Returns once OK has closed the dialog
            frm.AboutToolStripMenuItem.PerformClick()
            Assert.Equal("My Keyword Tool|My Company", strShown)
        End Using
    End Sub

    <Fact>
    Public Sub GetStringOccurencesIgnoresCaseWithoutOverlap()
        Using frm As New Form1
            ' Case is ignored and matches do not overlap: "AA" is found at 0 and 2, giving 2,
            ' where overlapping matches would give 3.
            Assert.Equal(2, frm.GetStringOccurences("aAaa", "AA"))
            Assert.Equal(0, frm.GetStringOccurences("abc", "x"))
        End Using
    End Sub

    <Fact>
    Public Sub ExtractFileFromResourceWritesItByteForByte()
        ' GetTempFileName creates an empty file, which the extraction then overwrites.
        Dim strFile As String = IO.Path.GetTempFileName()
        Using frm As New Form1
            frm.ExtractFileFromResource("Keyword_Tool.Form1.resources", strFile)
        End Using
        ' The same manifest resource is read straight from the assembly, so the file can be
        ' compared with it byte for byte.
        Using stream = GetType(Form1).Assembly.GetManifestResourceStream("Keyword_Tool.Form1.resources"), memory As New IO.MemoryStream
            stream.CopyTo(memory)
            Assert.Equal(memory.ToArray(), IO.File.ReadAllBytes(strFile))
        End Using
        IO.File.Delete(strFile)
    End Sub

End Class
