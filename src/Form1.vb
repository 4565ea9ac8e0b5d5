' Browses a catalogue of programs grouped in categories, each read from a text file under
' mainDir\SOURCE into shared 1-based per-field arrays that List1 mirrors entry by entry. Selecting
' an entry sets listIndex, which the launch, start-menu and extract handlers then use to build
' paths under mainDir. Load and every category button fill the arrays before filling List1,
' because setting SelectedIndex reads them at once. A separate Sounds view swaps the list for a
' file box, plays the chosen sound and can copy it to another folder.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Runs the selected program from mainDir\subDir\programName, with its subDir as working
    ''' directory so relative paths inside the program resolve there; listIndex must already be set
    ''' by a list selection.
    ''' </summary>
    Private Sub Command3D1_Click(sender As Object, e As EventArgs) Handles Command3D1.Click
        Try
            Dim psi As New ProcessStartInfo() With {
            .FileName = Path.Combine(mainDir, subDir(listIndex), programName(listIndex)),
            .WorkingDirectory = Path.Combine(mainDir, subDir(listIndex))
        }
            Process.Start(psi)
        Catch ex As FileNotFoundException
            MsgBox("The specified program could not be found.")
        Catch ex As UnauthorizedAccessException
            MsgBox("You do not have permission to launch this program.")
        Catch ex As Exception
            MsgBox("An error occurred during the launch process: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the full program path, its description and title, and the current category name from
    ''' Label3 to createStartMenuEntry, all for the record at listIndex.
    ''' </summary>
    Private Sub Command3D2_Click(sender As Object, e As EventArgs) Handles Command3D2.Click
        createStartMenuEntry(Path.Combine(mainDir, subDir(listIndex), programName(listIndex)), programDescription(listIndex), programTitle(listIndex), Label3.Text)
    End Sub

    Private Sub Command3D3_Click(sender As Object, e As EventArgs) Handles Command3D3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Scans records 1 to List1.Items.Count, which limits the search to the loaded category even
    ''' when the arrays still hold entries from a larger one. Each search restarts at record 1, not
    ''' at the current selection.
    ''' </summary>
    Private Sub Command3D4_Click(sender As Object, e As EventArgs) Handles Command3D4.Click
        Dim findText As String
        Dim max As Integer
        Dim upperFindText As String
        Dim i As Integer

        findText = InputBox("Enter Find String", "Find")
        If (findText = "") Then
            Exit Sub
        End If

        upperFindText = findText.ToUpper()
        ' max lets fields shorter than the search text fail at once, before the upper-casing and
        ' Contains test.
        max = upperFindText.Length


        For i = 1 To List1.Items.Count

            Dim stringsToCheck() As String = {programTitle(i), programDescription(i), sharewareFee(i), programAuthor(i)}
            For Each Str As String In stringsToCheck
                ' Both sides are upper-cased, so the match ignores case. A hit can be in the title,
                ' description, fee or author.
                If Str.Length >= max AndAlso Str.ToUpper().Contains(upperFindText) Then
                    ' List entries are 0-based while records are 1-based, so record i is entry
                    ' i-1; setting it raises List1_SelectedIndexChanged, which updates the labels
                    ' and listIndex.
                    List1.SelectedIndex = i - 1
                    Dim response As MsgBoxResult = MsgBox("String Found--Find Next Occurence?", MsgBoxStyle.YesNo)
                    If response = MsgBoxResult.No Then
                        Exit Sub
                    Else
                        ' Yes leaves only the inner loop, so a record counts once even if several
                        ' of its fields match, and the search goes on at the next record.
                        Exit For
                    End If
                End If
            Next Str


        Next i
        ' Reached when the records run out, whether or not anything matched; a No answer returns
        ' before this.
        MsgBox("End of Search")
    End Sub

    Private Sub Command3D5_Click(sender As Object, e As EventArgs) Handles Command3D5.Click
        Dim dest As String
        Dim source As String

        ' subDir is split into a category folder and a program folder, dropping the one character
        ' between them. Outside Business the prefix is 4 characters: "ABCD\XYZ" (length 8) gives
        ' Left 4 = "ABCD" and Right 8-5 = 3 = "XYZ", so the archive is mainDir\ZIP\ABCD\XYZ.ZIP.
        ' Business takes an 8-character prefix and skips 9.
        If (Label3.Text <> "Business") Then
            source = Path.Combine(mainDir, "ZIP", Strings.Left(subDir(listIndex), 4), Strings.Right(subDir(listIndex), Len(subDir(listIndex)) - 5))
        Else
            source = Path.Combine(mainDir, "ZIP", Strings.Left(subDir(listIndex), 8), Strings.Right(subDir(listIndex), Len(subDir(listIndex)) - 9))
        End If

        dest = InputBox("Please enter a destination", "Copy", "C:\")

        ' Cancel yields an empty string and ends here; otherwise a trailing backslash is ensured
        ' before dest joins the argument string.
        If (dest = "") Then Exit Sub
        If (Strings.Right(dest, 1) <> "\") Then dest = dest & "\"

        Try
            Dim unzipPath As String = Path.Combine(mainDir, "UNZIP.EXE")

            ' Process.Start does not wait for UNZIP.EXE, so the message below only confirms that
            ' the extractor started.
            ' Mono reads a backslash in the arguments as an escape, so each is doubled to reach
            ' UNZIP.EXE as it stands.
            Process.Start(unzipPath, (source & ".ZIP -d " & dest).Replace("\", "\\"))
            MsgBox("Files copied successfully.")
        Catch ex As Exception
            MsgBox("Error copying files: " & ex.Message)
        End Try
    End Sub

    Private Sub Command3D6_Click(sender As Object, e As EventArgs) Handles Command3D6.Click
        MsgBox("Under construction!")
    End Sub

    ''' <summary>
    ''' Shown only in the Sounds view, where Button11 makes it visible; it copies the file selected
    ''' in File1 to a folder the user types, replacing a file of the same name there.
    ''' </summary>
    Private Sub Command3D8_Click(sender As Object, e As EventArgs) Handles Command3D8.Click
        Try
            ' Ask the user for the destination directory
            Dim destDir As String = InputBox("Please enter a destination", "Copy", "C:\")

            ' If the user presses cancel or doesn't enter anything, exit the subroutine
            If destDir = "" Then
                Exit Sub
            End If

            ' Ensure the destination directory ends with a backslash
            If Not destDir.EndsWith("\") Then
                destDir &= "\"
            End If

            ' Get the source and destination file paths
            Dim sourceFile As String = Path.Combine(File1.Path, File1.FileName)
            Dim destinationFile As String = Path.Combine(destDir, File1.FileName)

            ' Check if the source file exists
            If Not File.Exists(sourceFile) Then
                MsgBox("The file to copy does not exist.")
                Exit Sub
            End If

            ' Copy the file from the source to the destination
            File.Copy(sourceFile, destinationFile, True)
            MsgBox("The file has been copied successfully.")
        Catch ex As Exception
            MsgBox("An error occurred while copying the file: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on each pick in the sound file box; background play keeps the form responsive, and
    ''' Label1 shows the file name where a program title would go.
    ''' </summary>
    Private Sub File1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles File1.SelectedIndexChanged
        ' soundStarted becomes 1 after the first play. From then on, any earlier sound is stopped
        ' before the next one starts.
        If soundStarted <> 0 Then My.Computer.Audio.Stop()

        ' The path is built from mainDir, not File1.Path; on the case-insensitive Windows file
        ' system "sounds" names the SOUNDS folder that File1 lists.
        Dim soundPath As String = Path.Combine(mainDir, "sounds", File1.FileName)
        My.Computer.Audio.Play(soundPath, AudioPlayMode.Background)
        soundStarted = 1
        Label1.Text = File1.FileName
    End Sub

    ''' <summary>
    ''' Startup shows the Utilities category, the same work as Button12_Click, and italicizes
    ''' Button12 because italic marks the active category button in every handler.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sr As StreamReader
        Dim i As Integer

        ' Every other path in the form is built from this fixed mainDir.
        mainDir = "C:\sharew~1"
        File1.Path = mainDir & "\SOUNDS"

        ' Load has no Try, so if UTILITY.TXT is absent the StreamReader constructor's exception
        ' leaves this handler.
        sr = New StreamReader(mainDir & "\SOURCE\UTILITY.TXT")

        ' Each record is 8 lines: subDir, programName, gv003A, programTitle, programDescription,
        ' sharewareFee and programAuthor, then one skipped line. The count of 302 must match the
        ' records in UTILITY.TXT. If the file is shorter, ReadLine returns Nothing for the missing
        ' slots.
        For i = 1 To 302
            subDir(i) = sr.ReadLine
            programName(i) = sr.ReadLine
            gv003A(i) = sr.ReadLine
            programTitle(i) = sr.ReadLine
            programDescription(i) = sr.ReadLine
            sharewareFee(i) = sr.ReadLine
            programAuthor(i) = sr.ReadLine
            sr.ReadLine()
        Next i
        sr.Close()

        List1.Items.Clear()

        For i = 1 To 302
            List1.Items.Add(programTitle(i))
        Next i

        ' Selecting entry 0 raises List1_SelectedIndexChanged, which sets listIndex to 1 and fills
        ' the labels, so the action buttons have a record from the start.
        List1.SelectedIndex = 0

        Label3.Text = "Utilities"
        Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Italic)

    End Sub

    ''' <summary>
    ''' p turns the 0-based selection into a 1-based record; with no selection SelectedIndex is -1,
    ''' p is 0 and only the Launch re-enable below takes effect.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles List1.SelectedIndexChanged
        Dim p As Integer
        p = List1.SelectedIndex + 1
        ' Launch is re-enabled first so a record that disabled it does not leave it off for the
        ' next one.
        Command3D1.Enabled = True

        If (p > 0) Then
            listIndex = p
            Label1.Text = programTitle(p)
            Label2.Text = programDescription(p)
            ' A lone "." in a field marks it empty: no program name disables Launch, and no fee or
            ' author leaves that label blank.
            If (programName(p) = ".") Then
                Command3D1.Enabled = False
            End If
            If (sharewareFee(p) = ".") Then Label9.Text = "" Else Label9.Text = sharewareFee(p)
            If (programAuthor(p) = ".") Then Label7.Text = "" Else Label7.Text = programAuthor(p)
        End If
    End Sub

    ''' <summary>
    ''' Business view: restores the list-mode buttons the Sounds view hides, italicizes Button8 and
    ''' reloads the arrays from BUSINESS.TXT. Only slots 1 to 49 are overwritten; higher slots keep
    ''' the previous category's data but stay out of reach because List1 then holds 49 entries.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim i As Integer

        Command3D8.Visible = False
        Command3D5.Visible = True
        Command3D2.Enabled = True
        Command3D1.Enabled = True
        Command3D4.Enabled = True

        List1.Visible = True
        File1.Visible = False

        Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Italic)
        Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        ' Command3D5 reads this exact text "Business" to choose the 8-character subDir prefix, so
        ' the label and the extract logic must stay in step.
        Label3.Text = "Business"

        Dim sr As New StreamReader(mainDir & "\SOURCE\BUSINESS.TXT")

        ' The loop count must equal the number of 8-line records in the file.
        For i = 1 To 49
            subDir(i) = sr.ReadLine
            programName(i) = sr.ReadLine
            gv003A(i) = sr.ReadLine
            programTitle(i) = sr.ReadLine
            programDescription(i) = sr.ReadLine
            sharewareFee(i) = sr.ReadLine
            programAuthor(i) = sr.ReadLine
            sr.ReadLine()
        Next i

        sr.Close()

        List1.Items.Clear()

        For i = 1 To 49
            List1.Items.Add(programTitle(i))
        Next i

        List1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Communication view, following the same steps as Button8_Click but reading COMM.TXT with 30
    ''' records.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim i As Integer

        Command3D8.Visible = False
        Command3D5.Visible = True
        Command3D2.Enabled = True
        Command3D1.Enabled = True
        Command3D4.Enabled = True

        List1.Visible = True
        File1.Visible = False

        Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Italic)
        Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Label3.Text = "Communication"

        Dim sr As New StreamReader(mainDir & "\SOURCE\COMM.TXT")

        For i = 1 To 30
            subDir(i) = sr.ReadLine
            programName(i) = sr.ReadLine
            gv003A(i) = sr.ReadLine
            programTitle(i) = sr.ReadLine
            programDescription(i) = sr.ReadLine
            sharewareFee(i) = sr.ReadLine
            programAuthor(i) = sr.ReadLine
            sr.ReadLine()
        Next i
        sr.Close()
        List1.Items.Clear()

        For i = 1 To 30
            List1.Items.Add(programTitle(i))
        Next i
        List1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Productivity view, following the same steps as Button8_Click but reading PROD.TXT with 50
    ''' records.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim i As Integer

        Command3D8.Visible = False
        Command3D5.Visible = True
        Command3D2.Enabled = True
        Command3D1.Enabled = True
        Command3D4.Enabled = True

        List1.Visible = True
        File1.Visible = False

        Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Italic)
        Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Label3.Text = "Productivity"

        Dim sr As New StreamReader(mainDir & "\SOURCE\PROD.TXT")

        For i = 1 To 50
            subDir(i) = sr.ReadLine
            programName(i) = sr.ReadLine
            gv003A(i) = sr.ReadLine
            programTitle(i) = sr.ReadLine
            programDescription(i) = sr.ReadLine
            sharewareFee(i) = sr.ReadLine
            programAuthor(i) = sr.ReadLine
            sr.ReadLine()
        Next i
        sr.Close()
        List1.Items.Clear()

        For i = 1 To 50
            List1.Items.Add(programTitle(i))
        Next i
        List1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Sounds view: shows the file box and the file-copy button, hides the extract button and
    ''' disables launch, start-menu and find, which all read the program arrays. The labels are set
    ''' to a space so the last program's details disappear, while listIndex keeps its old value.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Command3D8.Visible = True
        Command3D5.Visible = False
        Command3D2.Enabled = False
        Command3D1.Enabled = False
        Command3D4.Enabled = False

        Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Italic)
        Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)

        List1.Visible = False
        File1.Visible = True
        Label3.Text = "Sounds"
        Label1.Text = " "
        Label2.Text = " "
        Label7.Text = " "
        Label9.Text = " "

    End Sub

    ''' <summary>
    ''' Utilities view, reloading the same 302 records that Form1_Load reads at startup.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim i As Integer

        Command3D8.Visible = False
        Command3D5.Visible = True
        Command3D2.Enabled = True
        Command3D1.Enabled = True
        Command3D4.Enabled = True

        List1.Visible = True
        File1.Visible = False

        Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Regular)
        Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0F, FontStyle.Italic)
        Label3.Text = "Utilities"

        Dim sr As New StreamReader(mainDir & "\SOURCE\UTILITY.TXT")

        For i = 1 To 302
            subDir(i) = sr.ReadLine
            programName(i) = sr.ReadLine
            gv003A(i) = sr.ReadLine
            programTitle(i) = sr.ReadLine
            programDescription(i) = sr.ReadLine
            sharewareFee(i) = sr.ReadLine
            programAuthor(i) = sr.ReadLine
            sr.ReadLine()
        Next i

        sr.Close()
        List1.Items.Clear()

        For i = 1 To 302
            List1.Items.Add(programTitle(i))
        Next i

        List1.SelectedIndex = 0

    End Sub

End Class
