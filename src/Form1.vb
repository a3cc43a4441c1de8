Imports System.IO
Imports JacksonSoft_TC
Public Class Form1

    ''' <summary>
    ''' The whole form reads pk.IsActive. When it is true, split stops after 3 parts, lines per part
    ''' are held to 100 by txtLines_Validating, the merge list is held to 5 files, and merge reads
    ''' only 10 lines from each file.
    ''' </summary>
    Private pk As New ProductKey

#Region "Split"
    ''' <summary>
    ''' Both split and merge workers read text boxes and check boxes directly, so this handler
    ''' disables the inputs they depend on. bwSplit_RunWorkerCompleted turns them back on when the
    ''' work ends, whether it succeeded or failed.
    ''' </summary>
    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        If Not File.Exists(txtInput.Text) Then
            MsgBox("Please specify a file to split!", MsgBoxStyle.Information)
            Exit Sub
        ElseIf Val(txtLines.Text) <= 0 Then
            MsgBox("Please specify a valid number for splitting.", MsgBoxStyle.Information)
            Exit Sub
        End If
        btnFolder.Enabled = False
        btnSplit.Enabled = False
        btnBrowse.Enabled = False
        txtLines.Enabled = False
        bwSplit.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Setting the output folder to the input file's folder makes the split parts land beside the
    ''' source file by default.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtInput.Text = OpenFileDialog1.FileName
            txtOutput.Text = IO.Path.GetDirectoryName(txtInput.Text)
        End If
    End Sub

    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        ' The dialog opens on the folder already in txtOutput, so a user who cancels keeps the
        ' current choice.
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.MyComputer
        FolderBrowserDialog1.SelectedPath = txtOutput.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then txtOutput.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The DoWork handlers set lblStatus and read text boxes from the worker thread. This
        ' setting turns off the runtime check that would otherwise throw on those calls.
        Control.CheckForIllegalCrossThreadCalls = False
        pk.SetSerialKey("YOUR-SERIAL-KEY")
        pk.Activate(True)
        ' Load and LinkLabel1_LinkClicked set the title the same way, so the window caption shows
        ' whether IsActive is true.
        If pk.IsActive Then
            Me.Text = "CSV Mania - Lite"
        Else
            Me.Text = "CSV Mania"
        End If

        ' The default of 100 equals the ceiling that txtLines_Validating enforces in the same
        ' state.
        If pk.IsActive Then txtLines.Text = 100
    End Sub

    Private Sub bwSplit_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwSplit.DoWork
        ' Everything up to the last "\" or "/" is cut off. For example, "C:\data\sales.csv"
        ' becomes "sales.csv", which gives fName "sales" and part names "sales-1.csv",
        ' "sales-2.csv" and so on.
        Dim strInput As String = txtInput.Text.Substring(txtInput.Text.LastIndexOfAny("\/".ToCharArray) + 1)
        ' fExt keeps its dot and is empty for a name without extension.
        Dim fName As String = Path.GetFileNameWithoutExtension(strInput)
        Dim fExt As String = Path.GetExtension(strInput)
        Dim Folder As String = txtOutput.Text
        If Not Directory.Exists(Folder) Then
            Directory.CreateDirectory(Folder)
        End If
        Dim iFile As Integer = 1
        ' Part 1 is created before any line is read, so an empty input still leaves one empty "-1"
        ' file.
        Dim sw As StreamWriter = IO.File.CreateText(Folder & "\" & fName & "-" & iFile & fExt)
        lblStatus.Text = "Writing to file...." & fName & "-" & iFile & fExt & "..."
        Application.DoEvents()
        Dim i As Integer = 0
        ' The first input line is saved as Header, and it is also written and counted as an
        ' ordinary line of part 1. With 100 lines per part and chkHasHeader checked, part 1 holds
        ' the header plus 99 rows. Each later part holds the repeated header plus 100 rows,
        ' because the repeated header is not added to i.
        Dim headerLine As Boolean = True
        Dim Header As String = String.Empty
        Dim strLine As String
        Dim sr As StreamReader = IO.File.OpenText(txtInput.Text)
        While sr.Peek <> -1
            strLine = sr.ReadLine
            If headerLine Then
                Header = strLine
                headerLine = False
            End If
            i += 1
            sw.WriteLine(strLine)
            ' txtLines is disabled while this runs, so Val returns the same limit on every pass.
            If i = Val(txtLines.Text) Then
                i = 0
                sw.Close()
                iFile += 1
                ' When pk.IsActive is set, the loop stops before part 4 is created. That leaves at
                ' most 3 parts, and any remaining lines are not written. It also stops when no line
                ' is left, so no part is made for the header alone.
                If (iFile > 3 And pk.IsActive) Or sr.Peek = -1 Then
                    Exit While
                End If
                sw = IO.File.CreateText(Folder & "\" & fName & "-" & iFile & fExt)
                lblStatus.Text = "Writing to file...." & fName & "-" & iFile & fExt & "..."
                Application.DoEvents()
                ' The header repeats only in parts 2 and later, and only when the box is checked.
                ' Part 1 already starts with it.
                If chkHasHeader.Checked Then
                    sw.WriteLine(Header)
                End If
            End If
        End While
        sw.Close()
        sr.Close()
    End Sub

    ''' <summary>
    ''' The split DoWork has no Try block, so any exception from it arrives here as e.Error. The
    ''' controls are re-enabled on both branches.
    ''' </summary>
    Private Sub bwSplit_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwSplit.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox("Error: " & e.Error.Message, MsgBoxStyle.Information)
        Else
            lblStatus.Text = "Task Completed!"
            Application.DoEvents()
            Dim strMessage As String = "Do you wish to go to its location?"
            If pk.IsActive Then
                strMessage += vbNewLine & "NOTE: In CSV Mania - Lite version, maximum of 3 files are given to restricted coverage."
            End If
            Dim mbox As MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If mbox = MsgBoxResult.Ok Then
                ' The folder path is wrapped in quotes so that a path containing spaces reaches
                ' explorer as one argument.
                Process.Start("explorer.exe", """" & txtOutput.Text & """")
            End If
        End If
        btnFolder.Enabled = True
        btnSplit.Enabled = True
        btnBrowse.Enabled = True
        txtLines.Enabled = True
        lblStatus.Text = "Ready"
    End Sub
#End Region


#Region "Merge"

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim ofd As New OpenFileDialog
        ofd.Multiselect = True
        ofd.Filter = "CSV Files (*.csv)|*.csv|Text File (*.txt)|*.txt|All Files (*.*)|*.*"
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            For Each file As String In ofd.FileNames
                ' The limit counts files already in the list. With 3 listed, only the first 2 of a
                ' new selection are added before the message stops the loop.
                If filePanel.Controls.Count >= 5 And pk.IsActive Then
                    MsgBox("CSV Mania Lite version can handle only 5 files." & vbNewLine & "Buy the Pro version to remove limitations.", MsgBoxStyle.Information)
                    Exit For
                Else
                    AddFile(file)
                End If
            Next
            ' This runs once after the batch, which renumbers Names and sets the move buttons for
            ' every added item.
            SetMoveButtons()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' A missing file is reported in a message box and skipped, so one bad path does not stop the
    ''' rest of the batch in btnSelect_Click.
    ''' </summary>
    Private Sub AddFile(ByVal fileName As String)
        Try
            If (File.Exists(fileName)) Then
                Dim r As New CSVObj(fileName)
                ' Each item's buttons raise events that are routed to these form handlers, which
                ' identify the item by the sender's Name.
                AddHandler r.MoveUpClick, AddressOf MoveUp
                AddHandler r.MoveDownClick, AddressOf MoveDown
                AddHandler r.DeleteClick, AddressOf DeleteRecord
                Me.filePanel.Controls.Add(r)
                ' Each control's Name holds its 1-based position in filePanel. MoveUp, MoveDown and
                ' DeleteRecord depend on this.
                Me.filePanel.Controls(Me.filePanel.Controls.Count - 1).Name = Me.filePanel.Controls.Count
            Else
                Throw New Exception("Error: Unable to find input file")
            End If
        Catch e As Exception : MsgBox(e.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Only the FilePath values are swapped, never the controls themselves, so every control keeps
    ''' its place and its Name still matches its position. For example, when the item named "3" is
    ''' clicked, selIndex is 2 and its path trades places with the item at index 1.
    ''' </summary>
    Private Sub MoveUp(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim selIndex As Integer = Val(sender.Name) - 1
        Dim tmp As String = CType(filePanel.Controls(selIndex), CSVObj).FilePath
        CType(filePanel.Controls(selIndex), CSVObj).FilePath = CType(filePanel.Controls(selIndex - 1), CSVObj).FilePath
        CType(filePanel.Controls(selIndex - 1), CSVObj).FilePath = tmp
    End Sub

    ''' <summary>
    ''' This mirrors MoveUp with selIndex + 1. That index stays in range because SetMoveButtons
    ''' disables btnMoveDown on the last item.
    ''' </summary>
    Private Sub MoveDown(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim selIndex As Integer = Val(sender.Name) - 1
        Dim tmp As String = CType(filePanel.Controls(selIndex), CSVObj).FilePath
        CType(filePanel.Controls(selIndex), CSVObj).FilePath = CType(filePanel.Controls(selIndex + 1), CSVObj).FilePath
        CType(filePanel.Controls(selIndex + 1), CSVObj).FilePath = tmp
    End Sub

    Private Sub DeleteRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' RemoveByKey finds the item by its Name string. Deleting "2" out of "1", "2", "3"
            ' leaves "1" and "3", and SetMoveButtons then renames them to "1" and "2".
            Me.filePanel.Controls.RemoveByKey(sender.Name)
            SetMoveButtons()
        Catch ex As Exception : MsgBox("Error: Remove failed" & vbNewLine & ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Names are renumbered after every add or delete so that they stay unique and match positions.
    ''' The first item's btnMoveUp and the last item's btnMoveDown are disabled, which keeps
    ''' selIndex - 1 and selIndex + 1 within range. With no items left, the loop does not run.
    ''' </summary>
    Private Sub SetMoveButtons()
        ' A lone item can move neither way.
        If filePanel.Controls.Count = 1 Then
            CType(filePanel.Controls(0), CSVObj).btnMoveUp.Enabled = False
            CType(filePanel.Controls(0), CSVObj).btnMoveDown.Enabled = False
            filePanel.Controls(0).Name = "1"
        Else
            For I As Short = 1 To filePanel.Controls.Count
                filePanel.Controls(I - 1).Name = I.ToString
                Select Case I
                    Case 1
                        CType(filePanel.Controls(I - 1), CSVObj).btnMoveUp.Enabled = False
                        CType(filePanel.Controls(I - 1), CSVObj).btnMoveDown.Enabled = True
                    ' Case 1 is tested first, so when there are at least two items this branch
                    ' matches only the last one.
                    Case filePanel.Controls.Count
                        CType(filePanel.Controls(I - 1), CSVObj).btnMoveUp.Enabled = True
                        CType(filePanel.Controls(I - 1), CSVObj).btnMoveDown.Enabled = False
                    Case Else
                        CType(filePanel.Controls(I - 1), CSVObj).btnMoveUp.Enabled = True
                        CType(filePanel.Controls(I - 1), CSVObj).btnMoveDown.Enabled = True
                End Select
            Next
        End If
    End Sub

    Private Sub bwMerge_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwMerge.DoWork
        Try
            ' CreateText replaces any existing output file. If no files are listed, the result is
            ' an empty file.
            Dim sw As StreamWriter = IO.File.CreateText(txtMergeOutput.Text)
            Dim firstPass As Boolean = True
            ' Files are merged in the order they appear in filePanel.
            For Each tmp As CSVObj In filePanel.Controls
                lblStatus.Text = "Merging... " & Path.GetFileName(tmp.FilePath)
                Application.DoEvents()
                Dim headerLine As Boolean = True
                Dim iLine As Integer = 0
                Dim sr As StreamReader = IO.File.OpenText(tmp.FilePath)
                While sr.Peek <> -1
                    iLine += 1
                    Dim line As String = sr.ReadLine
                    ' When chkIgnore is checked, a header line is written only while firstPass is
                    ' still true, which in practice means the first line of the first file. If
                    ' that first file is empty, firstPass stays true and the next file's header is
                    ' written instead.
                    If chkIgnore.Checked Then
                        If firstPass And headerLine Then
                            sw.WriteLine(line)
                        ElseIf headerLine = False Then
                            sw.WriteLine(line)
                        End If
                    Else
                        sw.WriteLine(line)
                    End If
                    ' The header counts toward the 10 lines. For three files, each with a header
                    ' and 20 rows, with chkIgnore checked and IsActive true, the output gets 1
                    ' header plus 9 rows from each file, which is 28 lines. With IsActive false,
                    ' it gets 1 header plus 60 rows.
                    If iLine = 10 And pk.IsActive Then
                        Exit While
                    End If
                    headerLine = False
                    firstPass = False
                End While
                sr.Close()
            Next
            sw.Close()
        Catch e1 As Exception : MsgBox("Error: " & e1.Message, MsgBoxStyle.Information) : e.Cancel = True
        End Try
    End Sub

    ''' <summary>
    ''' This only records the chosen path. bwMerge_DoWork creates the file when the merge runs.
    ''' </summary>
    Private Sub btnBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowser.Click
        Dim sfd As New SaveFileDialog
        sfd.Filter = "CSV Files (*.csv)|*.csv|Text File (*.txt)|*.txt|All Files (*.*)|*.*"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtMergeOutput.Text = sfd.FileName
        End If
    End Sub

    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.Click
        ' Only a blank path is rejected here. An empty file list or a folder that does not exist
        ' is left for bwMerge_DoWork to handle.
        If txtMergeOutput.Text.Trim.Length = 0 Then
            MsgBox("Please specify an output file!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' bwMerge_RunWorkerCompleted enables the button again.
        btnMerge.Enabled = False
        bwMerge.RunWorkerAsync()
    End Sub

    Private Sub bwMerge_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwMerge.RunWorkerCompleted
        ' A failed merge has already shown its error in bwMerge_DoWork, which then sets e.Cancel.
        If Not e.Cancelled Then
            lblStatus.Text = "Task Completed!"
            Application.DoEvents()
            Dim strMessage As String = "Do you wish to go to its location?"
            If pk.IsActive Then
                strMessage += vbNewLine & "NOTE: In CSV Mania - Lite version, maximum of 10 rows per each file is merged for restricted coverage."
            End If
            Dim mbox As MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If mbox = MsgBoxResult.Ok Then
                ' Explorer opens the folder that contains the merged file, not the file itself.
                Process.Start("explorer.exe", """" & IO.Path.GetDirectoryName(txtMergeOutput.Text) & """")
            End If
        End If
        btnMerge.Enabled = True
        lblStatus.Text = "Ready"
    End Sub

#End Region

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The title is checked again after EnterSerialKey, because IsActive may change as a result
        ' of that call.
        pk.EnterSerialKey()
        If pk.IsActive Then
            Me.Text = "CSV Mania - Lite"
        Else
            Me.Text = "CSV Mania"
        End If
    End Sub

    ''' <summary>
    ''' Values above 100 are replaced rather than rejected. Because e.Cancel is never set, focus
    ''' still moves on after the message box.
    ''' </summary>
    Private Sub txtLines_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLines.Validating
        If pk.IsActive Then
            If Val(txtLines.Text) > 100 Then
                txtLines.Text = 100
                MsgBox("CSV Mania - Lite is restricted to split a maximum of 100 rows only." & vbNewLine & "To split more rows, you need to buy the Pro version.", MsgBoxStyle.Information)
            End If
        End If
    End Sub

End Class
