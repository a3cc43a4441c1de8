Imports System.Reflection
Imports CSVSaM

''' <summary>
''' Each test opens Form1 through ShowForm, which zeroes the Dialogs and Questions counters and
''' answers every modal dialog, with Cancel unless a test passes another answer; the counters then
''' show which messages an action raised.
''' </summary>
Public Class Form1Tests

    <Fact>
    Sub Start_OpensAsLiteWithTheLiteLinesDefault()
        ' ProductKey.IsActive returns True, so the form starts in Lite mode: its Lite title, a
        ' 100-line default and only the Split and Merge tabs.
        Using f As Form1 = ShowForm()
            Assert.Equal("CSV Mania - Lite", f.Text)
            Assert.Equal("100", f.txtLines.Text)
            Assert.Equal({"Split", "Merge"}, f.CustomTabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
        End Using
    End Sub

    <Fact>
    Sub ProVer_AsksForAKeyAndStaysLite()
        ' ShowForm answers OK and types this key into any text box the prompt holds.
        Using f As Form1 = ShowForm(DialogResult.OK, "ABCD-EFGH-1234")
            ' OnLinkClicked is protected, so reflection raises the click the way a user's click
            ' would.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.LinkLabel1, {New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0))})
            ' Two dialogs are expected, the key prompt and the refusal of the non-empty key, and
            ' the title stays Lite.
            Assert.Equal(2, Dialogs)
            Assert.Equal("CSV Mania - Lite", f.Text)
        End Using
    End Sub

    <Fact>
    Sub Split_WritesPartsWithTheHeaderAndStopsAfterThreeInLite()
        Dim input As String = Path.Combine(NewFolder(), "sales.csv")
        ' There is a header and six rows; with two lines a part, the expected parts are h,r1 |
        ' h,r2,r3 | h,r4,r5, and r6 is never written because Lite stops after three parts.
        File.WriteAllLines(input, {"h", "r1", "r2", "r3", "r4", "r5", "r6"})
        Dim output As String = NewFolder()
        Using f As Form1 = ShowForm()
            f.txtInput.Text = input
            f.txtOutput.Text = output
            f.txtLines.Text = "2"
            f.chkHasHeader.Checked = True
            f.btnSplit.PerformClick()
            ' The split finishes after PerformClick returns, so the test waits for the button to
            ' come back and the status to read Ready.
            WaitUntil(Function() f.btnSplit.Enabled AndAlso f.lblStatus.Text = "Ready")
            Assert.Equal({"sales-1.csv", "sales-2.csv", "sales-3.csv"}, Directory.GetFiles(output).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
            Assert.Equal({"h", "r1"}, File.ReadAllLines(Path.Combine(output, "sales-1.csv")))
            Assert.Equal({"h", "r2", "r3"}, File.ReadAllLines(Path.Combine(output, "sales-2.csv")))
            Assert.Equal({"h", "r4", "r5"}, File.ReadAllLines(Path.Combine(output, "sales-3.csv")))
            ' Controls turned off during the run must be turned back on.
            Assert.True(f.btnBrowse.Enabled AndAlso f.txtLines.Enabled)
            Assert.Equal(1, Dialogs)
        End Using
    End Sub

    <Fact>
    Sub Split_ChecksItsInputAndReportsAFailedRun()
        ' The input has no extension, so the parts at the end are named sales-1 and sales-2, also
        ' without one.
        Dim input As String = Path.Combine(NewFolder(), "sales")
        File.WriteAllLines(input, {"h", "r1", "r2"})
        Dim output As String = NewFolder()
        Using f As Form1 = ShowForm()
            ' A missing input file brings one message and starts no run.
            f.txtInput.Text = input & ".missing"
            f.btnSplit.PerformClick()
            Assert.Equal(1, Dialogs)
            f.txtInput.Text = input
            ' Zero lines a part is refused with a second message.
            f.txtLines.Text = "0"
            f.btnSplit.PerformClick()
            Assert.Equal(2, Dialogs)
            f.txtLines.Text = "2"
            ' The input is a file, so no folder can be made under it; the run fails with a message
            ' that offers no Cancel, and nothing is written.
            f.txtOutput.Text = Path.Combine(input, "parts")
            f.btnSplit.PerformClick()
            WaitUntil(Function() f.btnSplit.Enabled)
            Assert.Equal({3, 0}, {Dialogs, Questions})
            Assert.Empty(Directory.GetFiles(output))
            f.txtOutput.Text = output
            f.btnSplit.PerformClick()
            WaitUntil(Function() f.btnSplit.Enabled)
            Assert.Equal({"sales-1", "sales-2"}, Directory.GetFiles(output).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        End Using
    End Sub

    <Fact>
    Sub LinesPerPart_IsCappedAt100InLiteWhenTheBoxIsLeft()
        Using f As Form1 = ShowForm()
            f.txtLines.Text = "500"
            f.txtLines.Focus()
            ' Focus has to leave the box to run its check, which caps the value at 100 in Lite and
            ' shows one message.
            f.txtInput.Focus()
            Application.DoEvents()
            Assert.Equal("100", f.txtLines.Text)
            Assert.Equal(1, Dialogs)
        End Using
    End Sub

    ''' <summary>
    ''' SetMoveButtons is called once, after all the adds, so the move buttons match the final list.
    ''' </summary>
    Private Function AddFiles(ByVal f As Form1, ByVal ParamArray names() As String) As String
        Dim folder As String = NewFolder()
        f.CustomTabControl1.SelectedIndex = 1
        For Each name As String In names
            File.WriteAllLines(Path.Combine(folder, name), {name & " header", name & " 1", name & " 2"})
            CallPrivate(f, "AddFile", Path.Combine(folder, name))
        Next
        CallPrivate(f, "SetMoveButtons")
        Return folder
    End Function

    Private Function Items(ByVal f As Form1) As IEnumerable(Of CSVObj)
        Return f.filePanel.Controls.Cast(Of CSVObj)()
    End Function

    <Fact>
    Sub MergeList_MovesAndDeletesItems()
        Using f As Form1 = ShowForm()
            Dim folder As String = AddFiles(f, "A", "B", "C")
            ' B moves up to give B,A,C; then A, now second, moves down to give B,C,A.
            Items(f)(1).btnMoveUp.PerformClick()
            Items(f)(1).btnMoveDown.PerformClick()
            Assert.Equal({"B", "C", "A"}, Items(f).Select(Function(i) Path.GetFileName(i.FilePath)))
            ' Deleting B leaves C and A, renamed "1" and "2".
            Items(f)(0).btnDelete.PerformClick()
            Assert.Equal({"1", "2"}, Items(f).Select(Function(i) i.Name))
            Assert.Equal({False, True, True, False}, {Items(f)(0).btnMoveUp.Enabled, Items(f)(0).btnMoveDown.Enabled, Items(f)(1).btnMoveUp.Enabled, Items(f)(1).btnMoveDown.Enabled})
            ' A file that does not exist brings a message and adds no item.
            CallPrivate(f, "AddFile", Path.Combine(folder, "missing.csv"))
            Assert.Equal(2, f.filePanel.Controls.Count)
            Assert.Equal(1, Dialogs)
        End Using
    End Sub

    <Fact>
    Sub Merge_KeepsOnlyTheFirstHeaderInListOrder()
        Using f As Form1 = ShowForm()
            Dim output As String = Path.Combine(AddFiles(f, "A", "B", "C"), "all.csv")
            f.txtMergeOutput.Text = output
            f.chkIgnore.Checked = True
            f.btnMerge.PerformClick()
            ' Button.PerformClick does nothing on a disabled button, so if the first run has
            ' turned the button off, this second click starts nothing, and only one dialog
            ' follows.
            f.btnMerge.PerformClick()
            WaitUntil(Function() f.btnMerge.Enabled)
            Assert.Equal(1, Dialogs)
            ' With chkIgnore checked, only A's header is kept; B and C lose their first lines.
            Assert.Equal({"A header", "A 1", "A 2", "B 1", "B 2", "C 1", "C 2"}, File.ReadAllLines(output))
        End Using
    End Sub

    <Fact>
    Sub Merge_ReadsTenLinesAFileInLiteAndNeedsAnOutputFile()
        Using f As Form1 = ShowForm()
            Dim folder As String = AddFiles(f, "A")
            File.WriteAllLines(Items(f)(0).FilePath, Enumerable.Range(1, 12).Select(Function(i) i.ToString))
            ' With no output path, Merge shows a message and writes nothing.
            f.btnMerge.PerformClick()
            Assert.Equal(1, Dialogs)
            Assert.Single(Directory.GetFiles(folder))
            f.txtMergeOutput.Text = Path.Combine(folder, "all.csv")
            f.btnMerge.PerformClick()
            WaitUntil(Function() Dialogs = 2)
            ' In Lite only the first ten of the twelve lines are read.
            Assert.Equal(Enumerable.Range(1, 10).Select(Function(i) i.ToString), File.ReadAllLines(f.txtMergeOutput.Text))
        End Using
    End Sub

    <Fact>
    Sub GoToLocation_OpensTheOutputFolderWithExplorer()
        Dim stubs As String = NewFolder()
        Dim opened As String = Path.Combine(stubs, "opened")
        ' A script named explorer.exe is put first on PATH and writes its first argument to a
        ' file, so the test can see what the form asks Explorer to open.
        File.WriteAllText(Path.Combine(stubs, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(stubs, "explorer.exe")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ' OK answers the completion question, which makes the form open the output folder.
        Using f As Form1 = ShowForm(DialogResult.OK)
            Dim folder As String = AddFiles(f, "A")
            f.txtMergeOutput.Text = Path.Combine(folder, "all.csv")
            f.btnMerge.PerformClick()
            WaitUntil(Function() File.Exists(opened) AndAlso New FileInfo(opened).Length > 0)
            Assert.Equal(folder, File.ReadAllText(opened).Trim)
        End Using
    End Sub

End Class
