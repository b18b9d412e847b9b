' Handles row adding, type filling, saving and cell editing for eight DataGridViews, and launches
' ImagesPlus. The integer Camera (0 to 7) picks which grid each Select Case acts on, and any other
' value makes those handlers do nothing. Saving first clicks ButtonExpTime and builds a suggested
' file name from cells 5 and 6 of the first row. It then runs the matching UpdateView routine and
' writes FormView.TextBox1's text to disk. The CellEnter handlers copy the row above into the last
' row, and the CellLeave handlers commit edits; grids 1, 4 and 6 also add a double-quote mark to
' column 2 values.
Imports System.IO


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'ButtonAddRow
    Private Sub ButtonAddRow_Click(sender As Object, e As EventArgs) Handles ButtonAddRow.Click
        ' Grids 1, 4 and 6 get ten empty values. Grids 2, 3, 5, 7 and 8 get eleven values with "0"
        ' in the first cell. These sizes match the 0 to 9 and 0 to 10 loops in the CellEnter
        ' handlers.
        Select Case Camera
            Case 0
                Dim record() As String = {"", "", "", "", "", "", "", "", "", ""}
                DataGridView1.Rows.Add(record)
            Case 1
                Dim record() As String = {"0", "", "", "", "", "", "", "", "", "", ""}
                DataGridView2.Rows.Add(record)
            Case 2
                Dim record() As String = {"0", "", "", "", "", "", "", "", "", "", ""}
                DataGridView3.Rows.Add(record)
            Case 3
                Dim record() As String = {"", "", "", "", "", "", "", "", "", ""}
                DataGridView4.Rows.Add(record)
            Case 4
                Dim record() As String = {"0", "", "", "", "", "", "", "", "", "", ""}
                DataGridView5.Rows.Add(record)
            Case 5
                Dim record() As String = {"", "", "", "", "", "", "", "", "", ""}
                DataGridView6.Rows.Add(record)
            Case 6
                Dim record() As String = {"0", "", "", "", "", "", "", "", "", "", ""}
                DataGridView7.Rows.Add(record)
            Case 7
                Dim record() As String = {"0", "", "", "", "", "", "", "", "", "", ""}
                DataGridView8.Rows.Add(record)
        End Select

    End Sub

    'ButtonSaveAs
    Private Sub ButtonSaveAs_Click(sender As Object, e As EventArgs) Handles ButtonSaveAs.Click
        Dim Index As Integer = 0, FileSpec As String
        Dim Exposure As String = ""
        Dim Gain As String = ""
        Dim Writer As IO.StreamWriter = Nothing

        FileSpec = ""
        ' PerformClick runs ButtonExpTime's Click handler right away, so any grid changes it makes
        ' are in place before cells 5 and 6 are read.
        ButtonExpTime.PerformClick()

        'Extract exposure and gain values from first row.
        Select Case Camera
            Case 0
                ' Rows(0) is read outside the Try block, so the grid needs at least one row. A
                ' cell whose Value is Nothing adds nothing when it is joined into the file name
                ' below.
                Exposure = DataGridView1.Rows(0).Cells(5).Value
                Gain = DataGridView1.Rows(0).Cells(6).Value
            Case 1
                Exposure = DataGridView2.Rows(0).Cells(5).Value
                Gain = DataGridView2.Rows(0).Cells(6).Value
            Case 2
                Exposure = DataGridView3.Rows(0).Cells(5).Value
                Gain = DataGridView3.Rows(0).Cells(6).Value
            Case 3
                Exposure = DataGridView4.Rows(0).Cells(5).Value
                Gain = DataGridView4.Rows(0).Cells(6).Value
            Case 4
                Exposure = DataGridView5.Rows(0).Cells(5).Value
                Gain = DataGridView5.Rows(0).Cells(6).Value
            Case 5
                Exposure = DataGridView6.Rows(0).Cells(5).Value
                Gain = DataGridView6.Rows(0).Cells(6).Value
            Case 6
                Exposure = DataGridView7.Rows(0).Cells(5).Value
                Gain = DataGridView7.Rows(0).Cells(6).Value
            Case 7
                Exposure = DataGridView8.Rows(0).Cells(5).Value
                Gain = DataGridView8.Rows(0).Cells(6).Value
        End Select
        ' Example: exposure "30" and gain "200" suggest "Exp 30 200.txt". Column 6 here is the
        ' same column that ComboBoxType_SelectedIndexChanged fills in every row.
        SaveFileDialog1.FileName = "Exp " & Exposure & " " & Gain & ".txt"
        SaveFileDialog1.Filter = "ImagesPlus Exposures|*.txt;"
        ' If the dialog is cancelled, no file is created and the status label is left unchanged.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            FileSpec = SaveFileDialog1.FileName
            Try 'Write to disk.
                ' False overwrites an existing file instead of appending to it. The file is opened
                ' before the view update, so if UpdateView throws, the Catch closes a file that is
                ' already created but empty.
                Writer = New StreamWriter(FileSpec, False, System.Text.Encoding.UTF8)
                ' The UpdateView routine for the selected Camera runs just before writing. The
                ' file receives whatever FormView.TextBox1 holds after it returns.
                Select Case Camera
                    Case 0
                        UpdateView()
                    Case 1
                        UpdateView2()
                    Case 2
                        UpdateView3()
                    Case 3
                        UpdateView4()
                    Case 4
                        UpdateView5()
                    Case 5
                        UpdateView6()
                    Case 6
                        UpdateView7()
                    Case 7
                        UpdateView8()
                End Select
                ' WriteLine adds a line terminator after the text box contents.
                Writer.WriteLine(FormView.TextBox1.Text)
                Writer.Close()
                StatusLabel1.Text = "Created file '" & FileSpec & "'"
            Catch ex As Exception
                ' Any failure while opening, updating or writing shows its message in the status
                ' bar. The null-conditional Close only runs if the StreamWriter was created.
                StatusLabel1.Text = ex.Message
                Writer?.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Finds ImagesPlus.exe, asking the user when the remembered folder does not give a readable
    ''' file. It then starts the program with its own folder as the working directory and stores
    ''' that folder in ImagesPlus_Dir.
    ''' </summary>
    Private Sub ButtonIP_Click(sender As Object, e As EventArgs) Handles ButtonIP.Click

        Dim TrimLen As Integer
        Dim Canceled As Boolean = False
        Dim TempString As String, ImagesPlusExeDirectory As String
        Dim startMyProcess As System.Diagnostics.Process
        Dim startMyProcessInfo As System.Diagnostics.ProcessStartInfo

        'Process OpenFileDialog settings.
        OpenFileDialog2.ReadOnlyChecked = True
        ' The filter only lets the user pick a file named ImagesPlus.exe.
        OpenFileDialog2.Filter = "ImagesPlus | ImagesPlus.exe;"
        OpenFileDialog2.InitialDirectory = ImagesPlus_Dir

        ' The default path is built from the remembered folder and then checked by opening it for
        ' reading.
        ImagesPlus_FileSpec = ImagesPlus_Dir & "\ImagesPlus.exe"
        Try 'see if file exists
            ' Any exception counts as "not found", including a missing folder, denied access or an
            ' empty ImagesPlus_Dir, and sends the user to the dialog.
            Using sr As New StreamReader(ImagesPlus_FileSpec, System.Text.Encoding.Default)
                sr.Close()
            End Using
        Catch ex As Exception 'Let user find it.
            If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ImagesPlus_FileSpec = OpenFileDialog2.FileName
            Else
                Canceled = True
            End If
        End Try

        ' When the dialog is cancelled, nothing is started and ImagesPlus_Dir keeps its old value.
        If Not Canceled Then
            ' Under Mono the backslashes become slashes, so that the folder to start in exists.
            ImagesPlus_FileSpec = Replace(ImagesPlus_FileSpec, "\", IO.Path.DirectorySeparatorChar)
            TempString = UCase(Replace(ImagesPlus_FileSpec, "/", "\"))
            ' Uppercasing makes the search case-insensitive. Example: "C:\IP\ImagesPlus.exe" gives
            ' TrimLen 6 and a directory of "C:\IP\", with the trailing backslash kept. A slash
            ' counts as a backslash. A chosen file with another name gives TrimLen 0 and an empty
            ' directory.
            TrimLen = InStr(TempString, "\IMAGESPLUS.EXE")
            ImagesPlusExeDirectory = Mid(ImagesPlus_FileSpec, 1, TrimLen)
            ' Storing the folder here means the next click builds ImagesPlus_FileSpec from it and
            ' opens the dialog there.
            ImagesPlus_Dir = ImagesPlusExeDirectory

            startMyProcessInfo = New System.Diagnostics.ProcessStartInfo(ImagesPlus_FileSpec)
            startMyProcessInfo.WindowStyle = ProcessWindowStyle.Normal
            ' The working directory is the folder found above, or empty when the name search gave
            ' TrimLen 0.
            startMyProcessInfo.WorkingDirectory = ImagesPlusExeDirectory
            startMyProcess = System.Diagnostics.Process.Start(startMyProcessInfo)
        End If

    End Sub


    ''' <summary>
    ''' Copies the selected type into column 6 of every row of the current camera's grid. While
    ''' FormLoading is True, changes to the combo box leave the grids untouched. SelectedItem is
    ''' stored as the object itself, not its text.
    ''' </summary>
    Private Sub ComboBoxType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxType.SelectedIndexChanged
        'Write type to Type Cells.
        If FormLoading = False Then
            Dim index As Integer
            Select Case Camera
                Case 0
                    For index = 0 To DataGridView1.RowCount - 1
                        DataGridView1.Item(6, index).Value = ComboBoxType.SelectedItem
                    Next
                Case 1
                    For index = 0 To DataGridView2.RowCount - 1
                        DataGridView2.Item(6, index).Value = ComboBoxType.SelectedItem
                    Next
                Case 2
                    For index = 0 To DataGridView3.RowCount - 1
                        DataGridView3.Item(6, index).Value = ComboBoxType.SelectedItem
                    Next
                Case 3
                    For index = 0 To DataGridView4.RowCount - 1
                        DataGridView4.Item(6, index).Value = ComboBoxType.SelectedItem
                    Next
                Case 4
                    For index = 0 To DataGridView5.RowCount - 1
                        DataGridView5.Item(6, index).Value = ComboBoxType.SelectedItem
                    Next
                Case 5
                    For index = 0 To DataGridView6.RowCount - 1
                        DataGridView6.Item(6, index).Value = ComboBoxType.SelectedItem
                    Next
                Case 6
                    For index = 0 To DataGridView7.RowCount - 1
                        DataGridView7.Item(6, index).Value = ComboBoxType.SelectedItem
                    Next
                Case 7
                    For index = 0 To DataGridView8.RowCount - 1
                        DataGridView8.Item(6, index).Value = ComboBoxType.SelectedItem
                    Next
            End Select
        End If
    End Sub


    ''' <summary>
    ''' When column 0 of the last row is entered, all ten cells of the row above are copied into it.
    ''' This overwrites anything already typed in that row. Example: with rows 0 to 3, entering row
    ''' 3, column 0 copies row 2 into row 3. With a single row, PrevRowIndex is -1 and nothing is
    ''' copied.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        'Copy reset values from previous row.
        If e.RowIndex = DataGridView1.RowCount - 1 AndAlso e.ColumnIndex = 0 Then 'Last row,  first cell.
            ' The previous row is found from CurrentRow, not from e.RowIndex.
            Dim PrevRowIndex As Integer = DataGridView1.CurrentRow.Index - 1
            If PrevRowIndex >= 0 Then
                Dim index As Integer
                For index = 0 To 9
                    DataGridView1.Rows(e.RowIndex).Cells(index).Value = DataGridView1.Rows(PrevRowIndex).Cells(index).Value
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Works like DataGridView1_CellEnter but copies eleven cells (0 to 10), which matches the
    ''' eleven-value rows ButtonAddRow adds to this grid.
    ''' </summary>
    Private Sub DataGridView2_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellEnter
        'Copy reset values from previous row.
        If e.RowIndex = DataGridView2.RowCount - 1 AndAlso e.ColumnIndex = 0 Then 'Last row,  first cell.
            Dim PrevRowIndex As Integer = DataGridView2.CurrentRow.Index - 1
            If PrevRowIndex >= 0 Then
                Dim index As Integer
                For index = 0 To 10
                    DataGridView2.Rows(e.RowIndex).Cells(index).Value = DataGridView2.Rows(PrevRowIndex).Cells(index).Value
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies eleven cells of the row above into the last row when its first cell is entered, as in
    ''' DataGridView2_CellEnter.
    ''' </summary>
    Private Sub DataGridView3_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellEnter
        'Copy reset values from previous row.
        If e.RowIndex = DataGridView3.RowCount - 1 AndAlso e.ColumnIndex = 0 Then 'Last row,  first cell.
            Dim PrevRowIndex As Integer = DataGridView3.CurrentRow.Index - 1
            If PrevRowIndex >= 0 Then
                Dim index As Integer
                For index = 0 To 10
                    DataGridView3.Rows(e.RowIndex).Cells(index).Value = DataGridView3.Rows(PrevRowIndex).Cells(index).Value
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' This ten-column grid copies cells 0 to 9, like DataGridView1_CellEnter.
    ''' </summary>
    Private Sub DataGridView4_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellEnter
        'Copy reset values from previous row.
        If e.RowIndex = DataGridView4.RowCount - 1 AndAlso e.ColumnIndex = 0 Then 'Last row,  first cell.
            Dim PrevRowIndex As Integer = DataGridView4.CurrentRow.Index - 1
            If PrevRowIndex >= 0 Then
                Dim index As Integer
                For index = 0 To 9
                    DataGridView4.Rows(e.RowIndex).Cells(index).Value = DataGridView4.Rows(PrevRowIndex).Cells(index).Value
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Eleven-column grid: entering column 0 of the last row copies cells 0 to 10 from the row
    ''' above.
    ''' </summary>
    Private Sub DataGridView5_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView5.CellEnter
        'Copy reset values from previous row.
        If e.RowIndex = DataGridView5.RowCount - 1 AndAlso e.ColumnIndex = 0 Then 'Last row,  first cell.
            Dim PrevRowIndex As Integer = DataGridView5.CurrentRow.Index - 1
            If PrevRowIndex >= 0 Then
                Dim index As Integer
                For index = 0 To 10
                    DataGridView5.Rows(e.RowIndex).Cells(index).Value = DataGridView5.Rows(PrevRowIndex).Cells(index).Value
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' This ten-column grid copies cells 0 to 9, like DataGridView1_CellEnter.
    ''' </summary>
    Private Sub DataGridView6_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView6.CellEnter
        'Copy reset values from previous row.
        If e.RowIndex = DataGridView6.RowCount - 1 AndAlso e.ColumnIndex = 0 Then 'Last row,  first cell.
            Dim PrevRowIndex As Integer = DataGridView6.CurrentRow.Index - 1
            If PrevRowIndex >= 0 Then
                Dim index As Integer
                For index = 0 To 9
                    DataGridView6.Rows(e.RowIndex).Cells(index).Value = DataGridView6.Rows(PrevRowIndex).Cells(index).Value
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Eleven-column grid: entering column 0 of the last row copies cells 0 to 10 from the row
    ''' above.
    ''' </summary>
    Private Sub DataGridView7_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView7.CellEnter
        'Copy reset values from previous row.
        If e.RowIndex = DataGridView7.RowCount - 1 AndAlso e.ColumnIndex = 0 Then 'Last row,  first cell.
            Dim PrevRowIndex As Integer = DataGridView7.CurrentRow.Index - 1
            If PrevRowIndex >= 0 Then
                Dim index As Integer
                For index = 0 To 10
                    DataGridView7.Rows(e.RowIndex).Cells(index).Value = DataGridView7.Rows(PrevRowIndex).Cells(index).Value
                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Eleven-column grid: entering column 0 of the last row copies cells 0 to 10 from the row
    ''' above.
    ''' </summary>
    Private Sub DataGridView8_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView8.CellEnter
        'Copy reset values from previous row.
        If e.RowIndex = DataGridView8.RowCount - 1 AndAlso e.ColumnIndex = 0 Then 'Last row,  first cell.
            Dim PrevRowIndex As Integer = DataGridView8.CurrentRow.Index - 1
            If PrevRowIndex >= 0 Then
                Dim index As Integer
                For index = 0 To 10
                    DataGridView8.Rows(e.RowIndex).Cells(index).Value = DataGridView8.Rows(PrevRowIndex).Cells(index).Value
                Next
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellLeave
        ' Committing first moves the text being typed into the cell's Value, so the check below
        ' sees the new entry.
        DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        ' Column 2 values get a trailing double-quote mark unless they start with "1/" or already
        ' contain one. Examples: " 30 " becomes 30" after trimming, 1/250 stays as it is, and 15"
        ' is left alone.
        If e.ColumnIndex = 2 Then
            Dim temp As String
            ' During CellLeave, CurrentCell is still the cell being left, which is the one in
            ' column e.ColumnIndex.
            temp = DataGridView1.CurrentCell.Value
            ' In Visual Basic, an empty string is equal to vbNullString, so blank cells are
            ' skipped. The Length check also skips values that trim down to nothing.
            If temp <> vbNullString Then
                temp = Trim(temp)
                If Mid(temp, 1, 2) <> "1/" Then
                    If InStr(temp, Chr(34)) = 0 And temp.Length > 0 Then
                        DataGridView1.CurrentCell.Value = temp & Chr(34)
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Eleven-column grids only commit the edit and leave column 2 without a quote mark.
    ''' </summary>
    Private Sub DataGridView2_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellLeave
        DataGridView2.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub


    ''' <summary>
    ''' Only commits the pending edit. Column 2 is not changed in this grid.
    ''' </summary>
    Private Sub DataGridView3_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellLeave
        DataGridView3.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub


    ''' <summary>
    ''' Same column 2 quote-mark rule as DataGridView1_CellLeave, for the ten-column grid used by
    ''' Camera 3.
    ''' </summary>
    Private Sub DataGridView4_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellLeave
        DataGridView4.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If e.ColumnIndex = 2 Then
            Dim temp As String
            temp = DataGridView4.CurrentCell.Value
            If temp <> vbNullString Then
                temp = Trim(temp)
                If Mid(temp, 1, 2) <> "1/" Then
                    If InStr(temp, Chr(34)) = 0 And temp.Length > 0 Then
                        DataGridView4.CurrentCell.Value = temp & Chr(34)
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only commits the pending edit. Column 2 is not changed in this grid.
    ''' </summary>
    Private Sub DataGridView5_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView5.CellLeave
        DataGridView5.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>
    ''' Same column 2 quote-mark rule as DataGridView1_CellLeave, for the ten-column grid used by
    ''' Camera 5.
    ''' </summary>
    Private Sub DataGridView6_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView6.CellLeave
        DataGridView6.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If e.ColumnIndex = 2 Then
            Dim temp As String
            temp = DataGridView6.CurrentCell.Value
            If temp <> vbNullString Then
                temp = Trim(temp)
                If Mid(temp, 1, 2) <> "1/" Then
                    If InStr(temp, Chr(34)) = 0 And temp.Length > 0 Then
                        DataGridView6.CurrentCell.Value = temp & Chr(34)
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only commits the pending edit. Column 2 is not changed in this grid.
    ''' </summary>
    Private Sub DataGridView7_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView7.CellLeave
        DataGridView7.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>
    ''' Only commits the pending edit. Column 2 is not changed in this grid.
    ''' </summary>
    Private Sub DataGridView8_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView8.CellLeave
        DataGridView8.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

End Class
