' Builds keyword combinations from up to three multi-line keyword boxes, joining one word from
' each filled box with a chosen separator and optional wrapping, and shows both the count and the
' result. On load it reads the window name, company name, ad switches, ad links and ad images from
' a resx file, lays out the main panel and ad pictures by which ads are on, then restores the
' saved separator and wrap choices. Each key release in a box rebuilds the three word arrays and
' the combination count, and Generate rebuilds them again before combining, so the arrays follow
' the text boxes. Settings go to a text file in the common application data folder when the form
' closes and come back at load, tied together by radio button names.
Imports System.IO
Imports System.Threading.Thread
Imports System.Runtime.InteropServices
Imports System.Reflection


Public Class Form1
    Private blnZalnezoMachine As Boolean
    ''' <summary>
    ''' The three ad links are read at load, and each is opened by the click handler of its matching
    ''' picture.
    ''' </summary>
    Private strGLOBAL_BottomAdLink As String
    Private strGLOBAL_LeftAdLink As String
    Private strGLOBAL_RightAdLink As String
    ''' <summary>
    ''' Read from the resx at load and handed to the about dialog.
    ''' </summary>
    Private strCompanyName As String

    ''' <summary>
    ''' Words from txtWords1 to txtWords3, rebuilt by FillWordArrays; btnGenerate may then shift
    ''' them between the three fields.
    ''' </summary>
    Private arrWords1 As ArrayList
    Private arrWords2 As ArrayList
    Private arrWords3 As ArrayList

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Set the program data path
        strProgramDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & "Keyword Tool"

        'Create the program data folder if it is missing
        If Directory.Exists(strProgramDataFolder) = False Then
            ' SaveSettings writes Settings.txt into this folder when the form closes, and
            ' File.WriteAllLines needs the folder to exist.
            Directory.CreateDirectory(strProgramDataFolder)
        End If

        blnZalnezoMachine = Directory.Exists("C:\Users\zalnezo\Documents\Visual Studio 2019\Projects\RALVINEX en JALVAZO")     'my machine

        Dim strName As String
        Dim blnInsertBottomAd As Boolean
        Dim blnInsertLeftAd As Boolean
        Dim blnInsertRightAd As Boolean
        Dim resourceSet As Resources.ResXResourceSet = Nothing

        'Read the resX file
        If File.Exists("resources.resx") Then

            resourceSet = New Resources.ResXResourceSet("Resources.resx")

            ' Strings are read with GetString, while the three ad switches are stored as objects
            ' and turned into booleans with CBool.
            strName = resourceSet.GetString("txtName")
            strCompanyName = resourceSet.GetString("txtCompanyName")

            blnInsertBottomAd = CBool(resourceSet.GetObject("chkInsertBottomAd"))
            strGLOBAL_BottomAdLink = resourceSet.GetString("txtAdLink728x90")

            blnInsertLeftAd = CBool(resourceSet.GetObject("chkInsertLeftAd"))
            blnInsertRightAd = CBool(resourceSet.GetObject("chkInsertRightAd"))

            strGLOBAL_LeftAdLink = resourceSet.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = resourceSet.GetString("txtAdLink160x600_RIGHT")

            ' The about dialog later takes the software name from Me.Text, so this value reaches
            ' it too.
            Me.Text = strName

        Else
            MsgBox("Required RESX file is missing. The software will close.", vbOKOnly, "Error")
            KillApp()
        End If

        If blnInsertBottomAd = True Then
            picBottomAd.Visible = True
            ' Each image is read here, before the resource set is disposed below; the True
            ' argument makes the key lookup ignore case.
            picBottomAd.Image = CType(resourceSet.GetObject("bottom_png", True), Image)

        Else
            picBottomAd.Visible = False
        End If

        If blnInsertLeftAd = True Then
            picLeftAd.Visible = True
            picLeftAd.Image = CType(resourceSet.GetObject("left_png", True), Image)

        Else
            picLeftAd.Visible = False
        End If

        If blnInsertRightAd = True Then
            picRightAd.Visible = True
            picRightAd.Image = CType(resourceSet.GetObject("right_png", True), Image)

        Else
            picRightAd.Visible = False
        End If

        ' The images are read, so the resource set is no longer needed.
        If resourceSet IsNot Nothing Then resourceSet.Dispose()

        ' Each combination of the three ad switches gets its own layout branch, moving the panel
        ' and ads away from their designer positions. For example, with only the right ad, a 600
        ' pixel panel and a 160 pixel ad, the ad goes to 0 + 600 + 15 = 615 and the form becomes
        ' 600 + 15 + 160 + 15 + 10 = 800 wide.
        If blnInsertLeftAd = False And blnInsertRightAd = False And blnInsertBottomAd = False Then
            'NOT LEFT NOT RIGHT NOT BOTTOM
            pnlMain.Top = 30
            pnlMain.Left = 0
            Me.Width = pnlMain.Width
            ' With no ads the form is exactly as wide as the panel and 75 pixels taller than it.
            Me.Height = pnlMain.Height + 75

        ElseIf blnInsertLeftAd = False And blnInsertRightAd = False And blnInsertBottomAd = True Then
            'NOT LEFT NOT RIGHT YES BOTTOM
            pnlMain.Left = 0
            picBottomAd.Left = 10
            ' The bottom ad is the widest part here, so the form width follows the ad plus 35
            ' pixels.
            Me.Width = picBottomAd.Width + 35


        ElseIf blnInsertLeftAd = True And blnInsertRightAd = False And blnInsertBottomAd = True Then
            'YES LEFT NOT RIGHT YES BOTTOM
            Me.Width = picRightAd.Left + 15


        ElseIf blnInsertLeftAd = True And blnInsertRightAd = False And blnInsertBottomAd = False Then
            'YES LEFT NOT RIGHT NOT BOTTOM
            pnlMain.Top = 50
            ' The form's right edge is put at the right ad's designer position, so the hidden
            ' right ad's area is cut off.
            Me.Width = picRightAd.Left
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50


        ElseIf blnInsertLeftAd = False And blnInsertRightAd = True And blnInsertBottomAd = False Then
            'NOT LEFT YES RIGHT NOT BOTTOM
            pnlMain.Top = 50
            pnlMain.Left = 0


            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15


            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10
            ' The left ad is hidden in this branch, but its designer position still sets the form
            ' height.
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50

        ElseIf blnInsertLeftAd = False And blnInsertRightAd = True And blnInsertBottomAd = True Then
            'NOT LEFT YES RIGHT YES BOTTOM
            pnlMain.Left = 10

            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10
            picBottomAd.Left = 10

            ' Width is the bottom ad, the right ad and the gaps, so the right ad sits beside the
            ' panel and above the bottom ad.
            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15


        ElseIf blnInsertLeftAd = True And blnInsertRightAd = True And blnInsertBottomAd = False Then
            'YES LEFT YES RIGHT NOT BOTTOM
            pnlMain.Top = 50

        ElseIf blnInsertLeftAd = True And blnInsertRightAd = True And blnInsertBottomAd = True Then
            'YES LEFT YES RIGHT YES BOTTOM


        End If

        'Restore the program settings
        RestoreSettings()

        'Give focus to dummy textbox
        txtDummy.Focus()

        Exit Sub
    End Sub

    ''' <summary>
    ''' Writes three lines that RestoreSettings reads back by position, so the order here must
    ''' match. First needs exactly one checked radio button directly inside each panel, or it
    ''' throws.
    ''' </summary>
    Private Sub SaveSettings()
        'One line each: the checked separator button, the custom separator, the checked wrap button
        File.WriteAllLines(strProgramDataFolder & "\" & "Settings.txt", {pnlMain.Controls.OfType(Of RadioButton).First(Function(rad) rad.Checked).Name,
                                                                         txtCustom.Text,
                                                                         Panel1.Controls.OfType(Of RadioButton).First(Function(rad) rad.Checked).Name})
    End Sub

    ''' <summary>
    ''' The file holds control names, so the saved lines only match while the radio buttons keep
    ''' those names and stay in the same panels.
    ''' </summary>
    Private Sub RestoreSettings()
        'Without a settings file the designer's choices stay
        If File.Exists(strProgramDataFolder & "\" & "Settings.txt") Then
            Dim lines() As String = File.ReadAllLines(strProgramDataFolder & "\" & "Settings.txt")
            CType(pnlMain.Controls(lines(0)), RadioButton).Checked = True
            txtCustom.Text = lines(1)
            CType(Panel1.Controls(lines(2)), RadioButton).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Counts non-overlapping, case-insensitive matches by jumping past each hit. For example,
    ''' "aaaa" with "aa" finds index 0 and then index 2, and the third search returns -1, so the
    ''' result is 2.
    ''' </summary>
    Public Function GetStringOccurences(ByVal sInputStr As String, sSrchString As String) As Integer
        Dim icount As Integer
        Dim startIndex As Integer = 0
        While True
            ' Both strings are lowercased on every pass, and the search restarts at startIndex.
            startIndex = LCase(sInputStr).IndexOf(LCase(sSrchString), startIndex)
            If startIndex <> -1 Then
                icount += 1
                startIndex += sSrchString.Length
            Else
                Return icount
            End If
        End While
    End Function


    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are saved before KillApp, so they are written even though the app is ended
        ' here.
        SaveSettings()
        KillApp()
    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        ' Process.Start hands the link to the shell, which opens it with the default handler.
        System.Diagnostics.Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        System.Diagnostics.Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        System.Diagnostics.Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frmDialog As New frmAbout
        ' Both fields are set before ShowDialog, so the dialog has them when it opens.
        frmDialog.strCompanyName = strCompanyName
        frmDialog.strSoftwareName = Me.Text
        frmDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies an embedded manifest resource byte for byte to a file. FileMode.Create replaces any
    ''' existing file, and both Using blocks close the streams even if the copy fails.
    ''' </summary>
    Public Sub ExtractFileFromResource(ByVal resourceName As String, ByVal strDestinationFilename As String)
        Using stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)
            Using filestream = New FileStream(strDestinationFilename, FileMode.Create, IO.FileAccess.Write)
                stream.CopyTo(filestream)
            End Using
        End Using
    End Sub

    Private Sub ExampleToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Opens Example.txt from the program data folder with its default program.
        System.Diagnostics.Process.Start(strProgramDataFolder & "\" & "Example.txt")
    End Sub

    ''' <summary>
    ''' Shared by all three keyword boxes: the first time a box is entered while it holds the
    ''' placeholder, it is cleared and its text turns black.
    ''' </summary>
    Private Sub txtWords1_Enter(sender As Object, e As EventArgs) Handles txtWords1.Enter, txtWords2.Enter, txtWords3.Enter
        If CType(sender, TextBox).Text.StartsWith("Enter keywords here") Then
            CType(sender, TextBox).Text = ""
            CType(sender, TextBox).ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtWords1_KeyUp(sender As Object, e As KeyEventArgs) Handles txtWords1.KeyUp, txtWords2.KeyUp, txtWords3.KeyUp
        ' Every key release recounts the combinations, so the label stays current as the user
        ' types.
        FillWordArrays()
    End Sub

    ''' <summary>
    ''' Each line of a box becomes one word unless it is empty or starts with the placeholder;
    ''' duplicates and space-only lines are kept. An empty list counts as 1 so it does not zero the
    ''' product, e.g. 3, 0 and 4 words give 3 * 1 * 4 = 12, while three empty lists give 0.
    ''' </summary>
    Private Sub FillWordArrays()
        Dim intWords1 As Integer
        Dim intWords2 As Integer
        Dim intWords3 As Integer

        Dim TotalCombinations As Integer

        'txtWords1
        Dim lines() As String = txtWords1.Lines
        arrWords1 = New ArrayList

        For i As Int32 = 0 To lines.Count - 1
            'would you like to store it?
            Dim line As String = lines(i)
            If line.StartsWith("Enter keywords here") = False And line <> "" Then
                arrWords1.Add(lines(i))
            End If
        Next

        'txtWords2
        lines = txtWords2.Lines
        arrWords2 = New ArrayList

        For i As Int32 = 0 To lines.Count - 1
            'would you like to store it?
            Dim line As String = lines(i)
            If line.StartsWith("Enter keywords here") = False And line <> "" Then
                arrWords2.Add(lines(i))
            End If
        Next

        'txtWords3
        lines = txtWords3.Lines
        arrWords3 = New ArrayList

        For i As Int32 = 0 To lines.Count - 1
            'would you like to store it?
            Dim line As String = lines(i)
            If line.StartsWith("Enter keywords here") = False And line <> "" Then
                arrWords3.Add(lines(i))
            End If
        Next

        'Get the number of words in each list
        If arrWords1.Count > 0 Then
            intWords1 = arrWords1.Count
        Else
            intWords1 = 1
        End If

        If arrWords2.Count > 0 Then
            intWords2 = arrWords2.Count
        Else
            intWords2 = 1
        End If

        If arrWords3.Count > 0 Then
            intWords3 = arrWords3.Count
        Else
            intWords3 = 1
        End If

        ' Without this check, three empty lists would count as 1 * 1 * 1 = 1 combination.
        If arrWords1.Count = 0 And arrWords2.Count = 0 And arrWords3.Count = 0 Then
            'No words in arrays
            TotalCombinations = 0
        Else
            TotalCombinations = intWords1 * intWords2 * intWords3
        End If

        lblTotalCombinations.Text = TotalCombinations & " total combinations"

    End Sub

    ''' <summary>
    ''' Each combination is joined with the chosen separator, wrapped, and ended with CRLF. For
    ''' example, lists {a, b} and {x} with a space separator and quotes give "a x" and "b x" on two
    ''' lines.
    ''' </summary>
    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        FillWordArrays()

        Dim strWord1 As String
        Dim strWord2 As String
        Dim strWord3 As String

        Dim strLine As String
        Dim strCombinations As String

        ' An empty list is skipped: the filled lists move up in their order, so that lists 1 and 3
        ' combine as lists 1 and 2 would, as many as FillWordArrays counts. The filled lists are
        ' then list 1 alone, lists 1 and 2, or all three; with none filled the final Else leaves
        ' the result empty.
        If arrWords2.Count = 0 Then
            arrWords2 = arrWords3
            arrWords3 = New ArrayList
        End If
        If arrWords1.Count = 0 Then
            arrWords1 = arrWords2
            arrWords2 = arrWords3
            arrWords3 = New ArrayList
        End If

        If arrWords1.Count > 0 And arrWords2.Count > 0 And arrWords3.Count > 0 Then
            '1 yes 1 yes 1 yes

            For intW1 As Int32 = 0 To arrWords1.Count - 1
                ' The first list is the outer loop, so the output is grouped by first-list word,
                ' and within each group the later lists vary.
                strWord1 = arrWords1(intW1)
                For intW2 As Int32 = 0 To arrWords2.Count - 1
                    strWord2 = arrWords2(intW2)
                    For intW3 As Int32 = 0 To arrWords3.Count - 1
                        strWord3 = arrWords3(intW3)

                        'Add the seperator
                        If radSeperatorNothing.Checked = True Then
                            strLine = strWord1 & strWord2 & strWord3

                        ElseIf radSeperatorSpace.Checked = True Then
                            strLine = strWord1 & " " & strWord2 & " " & strWord3

                        ElseIf radSeperatorPlus.Checked = True Then
                            strLine = strWord1 & "+" & strWord2 & "+" & strWord3

                        ElseIf radSeperatorMinus.Checked = True Then
                            strLine = strWord1 & "-" & strWord2 & "-" & strWord3

                        ElseIf radSeperatorCustom.Checked = True Then
                            ' The custom text is used exactly as typed; if it is empty, the result
                            ' is the same as having no separator.
                            strLine = strWord1 & txtCustom.Text & strWord2 & txtCustom.Text & strWord3

                        End If

                        'Wrap the words
                        If radWrapInBrackets.Checked = True Then
                            ' Wrapping applies to the whole joined line, not to each word.
                            strCombinations = strCombinations & "[" & strLine & "]" & vbCrLf

                        ElseIf radWrapInQuotes.Checked = True Then
                            strCombinations = strCombinations & """" & strLine & """" & vbCrLf

                        Else
                            strCombinations = strCombinations & strLine & vbCrLf


                        End If

                    Next     'third
                Next        'second

            Next    'first

        ElseIf arrWords1.Count > 0 And arrWords2.Count > 0 And arrWords3.Count = 0 Then
            '1 yes 1 yes 1 no

            For intW1 As Int32 = 0 To arrWords1.Count - 1
                strWord1 = arrWords1(intW1)
                For intW2 As Int32 = 0 To arrWords2.Count - 1
                    strWord2 = arrWords2(intW2)

                    'Add the seperator
                    If radSeperatorNothing.Checked = True Then
                        strLine = strWord1 & strWord2

                    ElseIf radSeperatorSpace.Checked = True Then
                        strLine = strWord1 & " " & strWord2

                    ElseIf radSeperatorPlus.Checked = True Then
                        strLine = strWord1 & "+" & strWord2

                    ElseIf radSeperatorMinus.Checked = True Then
                        strLine = strWord1 & "-" & strWord2

                    ElseIf radSeperatorCustom.Checked = True Then
                        strLine = strWord1 & txtCustom.Text & strWord2

                    End If

                    'Wrap the words
                    If radWrapInBrackets.Checked = True Then
                        strCombinations = strCombinations & "[" & strLine & "]" & vbCrLf

                    ElseIf radWrapInQuotes.Checked = True Then
                        strCombinations = strCombinations & """" & strLine & """" & vbCrLf

                    Else
                        strCombinations = strCombinations & strLine & vbCrLf

                    End If


                Next        'second

            Next    'first

        ElseIf arrWords1.Count > 0 And arrWords2.Count = 0 And arrWords3.Count = 0 Then
            '1 yes 1 no 1 no

            For intW1 As Int32 = 0 To arrWords1.Count - 1
                strWord1 = arrWords1(intW1)

                'Add the seperator
                If radSeperatorNothing.Checked = True Then
                    ' With a single list there is nothing to join, so every separator choice gives
                    ' the bare word.
                    strLine = strWord1

                ElseIf radSeperatorSpace.Checked = True Then
                    strLine = strWord1

                ElseIf radSeperatorPlus.Checked = True Then
                    strLine = strWord1

                ElseIf radSeperatorMinus.Checked = True Then
                    strLine = strWord1

                ElseIf radSeperatorCustom.Checked = True Then
                    strLine = strWord1

                End If

                'Wrap the words
                If radWrapInBrackets.Checked = True Then
                    strCombinations = strCombinations & "[" & strLine & "]" & vbCrLf

                ElseIf radWrapInQuotes.Checked = True Then
                    strCombinations = strCombinations & """" & strLine & """" & vbCrLf

                Else
                    strCombinations = strCombinations & strLine & vbCrLf

                End If

            Next    'first

        Else
            'No combinations found
            strCombinations = ""

        End If

        txtCombinations.Text = strCombinations
        ' Trim drops the CRLF after the last combination, along with any spaces at either end of
        ' the whole text.
        txtCombinations.Text = txtCombinations.Text.Trim()

    End Sub

    Private Sub radSeperatorCustom_CheckedChanged(sender As Object, e As EventArgs) Handles radSeperatorCustom.CheckedChanged

        ' The custom separator box is shown only while this option is checked, and focus moves to
        ' it after WaitMilliseconds(100).
        If radSeperatorCustom.Checked = True Then
            txtCustom.Visible = True
            WaitMilliseconds(100)
            txtCustom.Focus()
        Else
            txtCustom.Visible = False
        End If

    End Sub

End Class
