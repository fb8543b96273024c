' Joins a list of chosen files into one output file, with optional text replacements, separators
' and case changes. Button2 adds each picked file to ListBox1 as a display name and a full path
' joined by "<>". UpdateStats, DeleteSelected and Button6 split entries on that marker. R holds
' replacement rules stored as "find ----> replace". Button6 reads each listed file in order,
' applies the rules, the separator and any case change, and appends the result to the chosen
' output. Say logs progress to RESULTS with the newest line at the top.
Imports VB = Microsoft.VisualBasic
Imports System.IO

Public Class Main

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With On Error Resume Next, a failing call here, such as INIT_OBRILIN, is skipped and the
        ' rest of the form setup still runs.
        On Error Resume Next
        Call INIT_OBRILIN()

        ' Button6 builds the save dialog filter from this choice and adds a leading dot if the
        ' typed text lacks one.
        Me.EXT.Items.Add(".txt")
        Me.EXT.Items.Add(".csv")
        Me.EXT.Items.Add(".sql")
        Me.EXT.Items.Add(".log")
        Me.EXT.Items.Add(".asc")
        Me.EXT.Items.Add(".rtf")
        Me.EXT.SelectedIndex = 0

        ' Say inserts at index 0, so the second message shows above this one.
        Say("Please upgrade to merge more than 2 files at a time!")
        Say("Merge your files!")

        Call UpdateStats()
    End Sub


    Private Sub lblURL_Click(sender As Object, e As EventArgs) Handles lblURL.Click
        Call OPEN_ORDERING_URL()
    End Sub

    Private Sub ORDERBUTTON_Click(sender As Object, e As EventArgs) Handles ORDERBUTTON.Click
        Call OPEN_ORDERING_URL()
    End Sub


    Sub Say(ByVal s As String)
        On Error Resume Next 'ok
        ' The time of day is added as a prefix, and inserting at the top keeps the newest entry
        ' first.
        Me.RESULTS.Items.Insert(0, VB.TimeOfDay.ToLongTimeString & " - " & s)
        Const MAX_ITEMS = 1000
        ' The list only goes over the cap by one after an insert; removing index 1000 drops the
        ' oldest line, leaving 1000 items.
        If Me.RESULTS.Items.Count > MAX_ITEMS Then
            Me.RESULTS.Items.RemoveAt(MAX_ITEMS)
        End If
        ' DoEvents lets the log repaint during Button6's loop, and it also lets the form handle
        ' clicks and key presses in the middle of a merge.
        Application.DoEvents()
    End Sub

    Private Sub RESULTS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RESULTS.SelectedIndexChanged

    End Sub

    Private Sub chkRecursive_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkRecursive_ClientSizeChanged(sender As Object, e As EventArgs)
    End Sub


    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        On Error Resume Next
        Dim i As Integer
        Dim s As String : s = ""
        With OpenFileDialog1
            .Multiselect = True
            .Filter = "All Files|*"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then


                For i = 0 To .FileNames.Count - 1
                    ' The trial check runs before each add, so with one file already listed and
                    ' three selected, one more is added and then the notice stops the loop.
                    If IS_TRIAL_VERSION Then
                        If ListBox1.Items.Count >= 2 Then
                            MsgBox("Please upgrade to merge more than 2 files!", vbInformation + vbOKOnly, "Notice")
                            Exit For
                        End If
                    End If

                    s = Filename_Only(.FileNames(i))
                    ' Only the name is checked; answering No skips just this file and goes on with
                    ' the next selection.
                    If IsBinaryExtension(s) = True Then

                        If MsgBox("This looks like a binary file:" & vbCrLf & vbCrLf & s & vbCrLf & vbCrLf & "Are you sure you want to join it?", vbInformation + vbYesNo, "Binary") = vbNo Then
                            GoTo NextGuy
                        End If
                    End If

                    ' The 500 spaces push the path out of view in the list. Part 1 before "<>" is
                    ' the padded name and part 2 is the full path.
                    ListBox1.Items.Add(s & Space(500) & "<>" & .FileNames(i))
NextGuy:
                Next

            End If
        End With

        Call UpdateStats()

    End Sub

    ''' <summary>
    ''' Example: files of 1000, 1000 and 1072 bytes with a visible three-character separator give
    ''' 3072 + 2 × 3 = 3078 bytes, shown as 3078 / 1024 = "3.01 KB".
    ''' </summary>
    Sub UpdateStats()
        On Error Resume Next
        Me.lblFileCount.Text = Me.ListBox1.Items.Count & " files"
        Dim f As String
        Dim nsize As Double : nsize = 0 'bytes
        Dim fSize As Double : fSize = 0 'KB
        If ListBox1.Items.Count = 0 Then
            'no items
        Else
            f = ""
            For c As Integer = 0 To Me.ListBox1.Items.Count - 1
                If InStr(ListBox1.Items(c).ToString, "<>") > 0 Then
                    f = Get_Part(ListBox1.Items(c).ToString, "<>", 2)
                    nsize += FileLen(f)
                End If
            Next

            If Me.TSEP.Visible Then
                ' Separators sit only between files, so there is one fewer than the item count.
                ' Len counts characters.
                nsize += (Me.ListBox1.Items.Count - 1) * Len(TSEP.Text)
            End If
            If nsize > 0 Then
                fSize = nsize / 1024
            End If
        End If
        Me.lSize.Text = FormatNumber(fSize, 2) & " KB"
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        On Error Resume Next
        If Me.ListBox1.Items.Count = 0 Then Exit Sub

        If MsgBox("Would you like to clear the list?", vbInformation + vbYesNo, "Clear") = vbYes Then
            ListBox1.Items.Clear()
            Call UpdateStats()
        End If

    End Sub

    Sub CheckSep()
        ' All three radio handlers route here; the custom-separator box is shown only while
        ' RadioButton2 is checked.
        Me.TSEP.Visible = (Me.RadioButton2.Checked = True)
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        Call CheckSep()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Call CheckSep()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Call CheckSep()
    End Sub

    Sub DeleteSelected()
        On Error Resume Next
        Dim fn As String
        ' Trim strips the 500-space padding from the name. With no selection the text is empty and
        ' nothing happens.
        fn = Trim(Get_Part(Me.ListBox1.Text, "<>", 1))
        If fn = "" Then Exit Sub
        If MsgBox("Would you like to remove this item?" & vbCrLf & vbCrLf & fn, vbInformation + vbYesNo, "Remove") = vbYes Then
            Me.ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            Call UpdateStats()
        End If


    End Sub
    Private Sub ListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteSelected()
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        On Error Resume Next
        Dim pos As Integer
        ' Moving up: a copy is inserted above, which pushes the original from pos+1 to pos+2,
        ' where it is then removed. Example: selected 3 → insert at 2, remove 4, select 2.
        If ListBox1.SelectedIndex > 0 Then
            pos = ListBox1.SelectedIndex - 1
            ListBox1.Items.Insert(pos, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(pos + 2)
            ListBox1.SelectedIndex = pos
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        On Error Resume Next
        Dim pos As Integer
        ' Moving down: example with 4 items and 1 selected → copy inserted at 3, the original
        ' removed at 1, so the copy lands at 2, which becomes the selection.
        If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then

            pos = ListBox1.SelectedIndex + 2
            ListBox1.Items.Insert(pos, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox1.SelectedIndex = pos - 1
        End If
    End Sub

    Private Sub R_KeyDown(sender As Object, e As KeyEventArgs) Handles R.KeyDown

        If e.KeyCode = Keys.Delete Then
            DeleteSelected2()
        End If

    End Sub

    Private Sub R_KeyPress(sender As Object, e As KeyPressEventArgs) Handles R.KeyPress

    End Sub

    Private Sub R_SelectedIndexChanged(sender As Object, e As EventArgs) Handles R.SelectedIndexChanged

    End Sub

    Sub DeleteSelected2()
        On Error Resume Next
        Dim fn As String
        fn = Trim(Get_Part(Me.R.Text, "<>", 1))
        If fn = "" Then Exit Sub
        If MsgBox("Would you like to remove this item?" & vbCrLf & vbCrLf & fn, vbInformation + vbYesNo, "Remove") = vbYes Then
            Me.R.Items.RemoveAt(R.SelectedIndex)
        End If

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DeleteSelected2()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        On Error Resume Next
        Dim txt As String, s2 As String
        ' An empty find text cancels. The replacement may be empty, which deletes the matches.
        ' Trim means edge spaces can't be part of either side.
        txt = Trim(InputBox("Replace This Text:"))
        If txt = "" Then Exit Sub
        s2 = Trim(InputBox("With This Text:"))

        ' Button6 splits on " ----> " to recover the find text (part 1) and the replacement (part
        ' 2).
        R.Items.Add(txt & " ----> " & s2)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        On Error Resume Next
        If ListBox1.Items.Count = 0 Then
            MsgBox("You haven't added any files to be joined!", vbInformation + vbOKOnly, "Notice")
            Exit Sub
        End If

        ' One file alone has nothing to be joined to, so the merge needs at least two.
        If Me.ListBox1.Items.Count = 1 Then
            MsgBox("You should add at least 2 files. They will be joined.", vbInformation + vbOKOnly, "Notice")
            Exit Sub
        End If

        Dim sExt As String : sExt = Trim(Me.EXT.Text)
        ' "csv" becomes ".csv". An empty box becomes ".", which falls back to the all-files
        ' filter.
        If Mid(sExt, 1, 1) <> "." Then sExt = "." & sExt
        If sExt = "." Then
            Me.SaveFileDialog1.Filter = "All Files|*"
        Else
            Me.SaveFileDialog1.Filter = sExt & " files|*" & sExt
        End If

        With SaveFileDialog1

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If

            Dim f As String : f = .FileName
            Dim fn As String : fn = Filename_Only(f)

            Dim cc As String : cc = ""
            Dim j As Integer
            Dim s As String
            Dim s2 As String
            Dim fz As String
            Dim i As Integer
            Dim r1 As String, r2 As String

            ' Overwriting must be confirmed because the output is erased next and then rebuilt by
            ' appending.
            If File.Exists(f) Then

                If MsgBox("This file exists:" & vbCrLf & vbCrLf & f & vbCrLf & vbCrLf & "Would you like to overwrite?", vbCritical + vbYesNo, "File Exists") = vbYes Then

                Else
                    Exit Sub
                End If
            End If

            ' Say lets clicks through, so the list is copied first: clearing or changing it during
            ' the merge doesn't change what is joined.
            Dim items(ListBox1.Items.Count - 1) As Object : ListBox1.Items.CopyTo(items, 0)
            ' Copying the list first means that clearing or reordering it during the merge doesn't
            ' change what gets joined.
            Say("Writing to: " & f)
            'erase output file
            KillAFile(f)
            Application.DoEvents()

            Me.Button6.Enabled = False

            ' Each pass reads one file, runs it through the R rules in list order, adds the
            ' separator and any case change, then appends the result to the output.
            For j = 0 To items.Length - 1
                s = Trim(items(j).ToString)
                If InStr(s, "<>") = 0 Then
                    Say("Error on " & s)
                    GoTo NextGuy
                End If

                fz = Get_Part(s, "<>", 2)
                s2 = Filename_Only(fz)

                Say("Working on: " & s2)


                'get contents of this file:
                '  open and read text:
                cc = GetFileContents(fz, "")

                '   perform replacements here before adding to file
                If R.Items.Count > 0 Then
                    For i = 0 To Me.R.Items.Count - 1
                        r1 = Get_Part(R.Items(i).ToString, " ----> ", 1)
                        r2 = Get_Part(R.Items(i).ToString, " ----> ", 2)
                        ' The rules run one after another on the same text, so a later rule also
                        ' sees text that an earlier rule produced.
                        cc = ReplaceAnyCase(cc, r1, r2)
                    Next
                End If

                '   if not last one, add delimeter:
                If j < items.Length - 1 Then
                    ' Leaving out the separator after the last file means N files get N − 1
                    ' separators, matching the size estimate in UpdateStats.
                    cc = cc & Delimeter()
                End If

                ' The case change also applies to the separator just added. Lower runs before
                ' upper, so if both boxes are checked the text ends up upper case.
                If chkCaseLower.Checked = True Then
                    cc = LCase(cc)
                End If

                If chkCaseUpper.Checked = True Then
                    cc = UCase(cc)
                End If

                '    write to file at end
                Using w As StreamWriter = File.AppendText(f)
                    w.Write(cc)

                End Using

NextGuy:
            Next

            Say(f)

            Say("Complete: " & fn)
            Say("The Joining is Complete!")

            Me.Button6.Enabled = True
            If chkOpen.Checked = True Then
                ' Removing the file name from the full path leaves its folder, which is what gets
                ' opened.
                OpenURL(ReplaceAnyCase(f, Filename_Only(f), ""))
            End If

        End With

    End Sub

    ''' <summary>
    ''' RadioButton1 gives one line break, RadioButton4 a blank line between files and RadioButton2
    ''' the custom text. Otherwise no separator is used.
    ''' </summary>
    Function Delimeter() As String
        If RadioButton1.Checked Then Return vbCrLf
        If RadioButton4.Checked Then Return vbCrLf & vbCrLf
        If RadioButton2.Checked Then
            Return TSEP.Text
        End If

        Return ""

    End Function

    Private Sub TSEP_TextChanged(sender As Object, e As EventArgs) Handles TSEP.TextChanged
        On Error Resume Next
        ' Keeps the size estimate in step with the separator's length while it is typed.
        UpdateStats()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        DeleteSelected()
    End Sub
End Class
