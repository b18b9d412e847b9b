Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ' Gobals

#Region " View Exp menu "

    ''' <summary>
    ''' Builds the view text from grid 1 in the header-then-lines form that ReadExpFile reads back.
    ''' The CameraModel header comes first, then one line per row with ten Key=value pairs, with
    ''' ISO, Av and Quality in slots 4, 7 and 8. UpdateView4 and UpdateView6 write this same
    ''' ten-column form. The other five write the eleven-column form.
    ''' </summary>
    Private Sub UpdateView()
        Dim index As Integer
        Dim EndLine As Integer
        Dim Separator As String
        Dim Num As Integer

        ' RowCount counts every row, so index - 1 is the last row, and the grid must hold at least
        ' one row for the check below.
        index = DataGridView1.RowCount
        ' EndLine is subtracted from RowCount to give the loop's last index. With 2 the loop stops
        ' before the final row, and with 1 it includes it.
        EndLine = 2
        Separator = ""

        ' This assigns rather than appends, so each call replaces whatever the view showed before,
        ' including file text that ReadExpFile put there.
        FormView.TextBox1.Text = CameraModel & ControlChars.CrLf
        ' Only the first cell, Delay, decides whether the last row is printed. A last row with
        ' other cells filled but Delay empty is still left out.
        If DataGridView1.Rows(index - 1).Cells(0).Value <> "" Then
            EndLine = 1
        End If
        ' Example: 3 rows whose last Delay is "10" give EndLine 1, so Num runs 0 to 2 and all
        ' three rows are printed.
        For Num = 0 To DataGridView1.RowCount - EndLine
            ' The & operator turns a Nothing cell into an empty string, so an empty cell prints as
            ' "Key=" followed by ", ". Cells 0 to 9 are read here, matching the ten values
            ' ReadExpFile adds to this grid.
            FormView.TextBox1.Text = FormView.TextBox1.Text & Separator & "Delay=" & DataGridView1.Rows(Num).Cells(0).Value & ", " & "Interval=" & DataGridView1.Rows(Num).Cells(1).Value & ", " & "Exposure=" & DataGridView1.Rows(Num).Cells(2).Value & ", " & "Total=" & DataGridView1.Rows(Num).Cells(3).Value & ", " & "ISO=" & DataGridView1.Rows(Num).Cells(4).Value & ", " & "Prefix=" & DataGridView1.Rows(Num).Cells(5).Value & ", " & "Type=" & DataGridView1.Rows(Num).Cells(6).Value & ", " & "Av=" & DataGridView1.Rows(Num).Cells(7).Value & ", " & "Quality=" & DataGridView1.Rows(Num).Cells(8).Value & ", " & "Focus=" & DataGridView1.Rows(Num).Cells(9).Value & ","
            ' The first pass uses the empty separator, so the first data line follows the header
            ' directly after the CrLf added above.
            Separator = ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' Writes grid 2 the same way, in the eleven-column form. Gain, Filter, Bin and Size sit in
    ''' slots 4, 7, 8 and 9, and Focus is in slot 10. UpdateView3, UpdateView5, UpdateView7 and
    ''' UpdateView8 share this key order.
    ''' </summary>
    Private Sub UpdateView2()
        Dim index As Integer
        Dim EndLine As Integer
        Dim Separator As String
        Dim Num As Integer

        index = DataGridView2.RowCount
        EndLine = 2
        Separator = ""

        FormView.TextBox1.Text = CameraModel & ControlChars.CrLf
        ' If the last row's Delay is empty, the loop skips that row, as in UpdateView.
        If DataGridView2.Rows(index - 1).Cells(0).Value <> "" Then
            EndLine = 1
        End If
        For Num = 0 To DataGridView2.RowCount - EndLine
            ' Cells 0 to 10 are read here, so this grid needs at least eleven columns, the same
            ' count ReadExpFile passes to Rows.Add for it.
            FormView.TextBox1.Text = FormView.TextBox1.Text & Separator & "Delay=" & DataGridView2.Rows(Num).Cells(0).Value & ", " & "Interval=" & DataGridView2.Rows(Num).Cells(1).Value & ", " & "Exposure=" & DataGridView2.Rows(Num).Cells(2).Value & ", " & "Total=" & DataGridView2.Rows(Num).Cells(3).Value & ", " & "Gain=" & DataGridView2.Rows(Num).Cells(4).Value & ", " & "Prefix=" & DataGridView2.Rows(Num).Cells(5).Value & ", " & "Type=" & DataGridView2.Rows(Num).Cells(6).Value & ", " & "Filter=" & DataGridView2.Rows(Num).Cells(7).Value & ", " & "Bin=" & DataGridView2.Rows(Num).Cells(8).Value & ", " & "Size=" & DataGridView2.Rows(Num).Cells(9).Value & ", " & "Focus=" & DataGridView2.Rows(Num).Cells(10).Value & ","
            Separator = ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' Writes grid 3 in the eleven-column Gain, Filter, Bin, Size form, with the same row rules as
    ''' UpdateView2.
    ''' </summary>
    Private Sub UpdateView3()
        Dim index As Integer
        Dim EndLine As Integer
        Dim Separator As String
        Dim Num As Integer

        index = DataGridView3.RowCount
        EndLine = 2
        Separator = ""

        FormView.TextBox1.Text = CameraModel & ControlChars.CrLf
        If DataGridView3.Rows(index - 1).Cells(0).Value <> "" Then
            EndLine = 1
        End If
        For Num = 0 To DataGridView3.RowCount - EndLine
            FormView.TextBox1.Text = FormView.TextBox1.Text & Separator & "Delay=" & DataGridView3.Rows(Num).Cells(0).Value & ", " & "Interval=" & DataGridView3.Rows(Num).Cells(1).Value & ", " & "Exposure=" & DataGridView3.Rows(Num).Cells(2).Value & ", " & "Total=" & DataGridView3.Rows(Num).Cells(3).Value & ", " & "Gain=" & DataGridView3.Rows(Num).Cells(4).Value & ", " & "Prefix=" & DataGridView3.Rows(Num).Cells(5).Value & ", " & "Type=" & DataGridView3.Rows(Num).Cells(6).Value & ", " & "Filter=" & DataGridView3.Rows(Num).Cells(7).Value & ", " & "Bin=" & DataGridView3.Rows(Num).Cells(8).Value & ", " & "Size=" & DataGridView3.Rows(Num).Cells(9).Value & ", " & "Focus=" & DataGridView3.Rows(Num).Cells(10).Value & ","
            Separator = ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' Writes grid 4 in the ten-column ISO, Av, Quality form, with the same row rules as
    ''' UpdateView.
    ''' </summary>
    Private Sub UpdateView4()
        Dim index As Integer
        Dim EndLine As Integer
        Dim Separator As String
        Dim Num As Integer

        index = DataGridView4.RowCount
        EndLine = 2
        Separator = ""

        FormView.TextBox1.Text = CameraModel & ControlChars.CrLf
        If DataGridView4.Rows(index - 1).Cells(0).Value <> "" Then
            EndLine = 1
        End If
        For Num = 0 To DataGridView4.RowCount - EndLine
            FormView.TextBox1.Text = FormView.TextBox1.Text & Separator & "Delay=" & DataGridView4.Rows(Num).Cells(0).Value & ", " & "Interval=" & DataGridView4.Rows(Num).Cells(1).Value & ", " & "Exposure=" & DataGridView4.Rows(Num).Cells(2).Value & ", " & "Total=" & DataGridView4.Rows(Num).Cells(3).Value & ", " & "ISO=" & DataGridView4.Rows(Num).Cells(4).Value & ", " & "Prefix=" & DataGridView4.Rows(Num).Cells(5).Value & ", " & "Type=" & DataGridView4.Rows(Num).Cells(6).Value & ", " & "Av=" & DataGridView4.Rows(Num).Cells(7).Value & ", " & "Quality=" & DataGridView4.Rows(Num).Cells(8).Value & ", " & "Focus=" & DataGridView4.Rows(Num).Cells(9).Value & ","
            Separator = ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' Writes grid 5 in the eleven-column Gain, Filter, Bin, Size form, with the same row rules as
    ''' UpdateView2.
    ''' </summary>
    Private Sub UpdateView5()
        Dim index As Integer
        Dim EndLine As Integer
        Dim Separator As String
        Dim Num As Integer

        index = DataGridView5.RowCount
        EndLine = 2
        Separator = ""

        FormView.TextBox1.Text = CameraModel & ControlChars.CrLf
        If DataGridView5.Rows(index - 1).Cells(0).Value <> "" Then
            EndLine = 1
        End If
        For Num = 0 To DataGridView5.RowCount - EndLine
            FormView.TextBox1.Text = FormView.TextBox1.Text & Separator & "Delay=" & DataGridView5.Rows(Num).Cells(0).Value & ", " & "Interval=" & DataGridView5.Rows(Num).Cells(1).Value & ", " & "Exposure=" & DataGridView5.Rows(Num).Cells(2).Value & ", " & "Total=" & DataGridView5.Rows(Num).Cells(3).Value & ", " & "Gain=" & DataGridView5.Rows(Num).Cells(4).Value & ", " & "Prefix=" & DataGridView5.Rows(Num).Cells(5).Value & ", " & "Type=" & DataGridView5.Rows(Num).Cells(6).Value & ", " & "Filter=" & DataGridView5.Rows(Num).Cells(7).Value & ", " & "Bin=" & DataGridView5.Rows(Num).Cells(8).Value & ", " & "Size=" & DataGridView5.Rows(Num).Cells(9).Value & ", " & "Focus=" & DataGridView5.Rows(Num).Cells(10).Value & ","
            Separator = ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' Writes grid 6 in the ten-column ISO, Av, Quality form, with the same row rules as
    ''' UpdateView.
    ''' </summary>
    Private Sub UpdateView6()
        Dim index As Integer
        Dim EndLine As Integer
        Dim Separator As String
        Dim Num As Integer

        index = DataGridView6.RowCount
        EndLine = 2
        Separator = ""

        FormView.TextBox1.Text = CameraModel & ControlChars.CrLf
        If DataGridView6.Rows(index - 1).Cells(0).Value <> "" Then
            EndLine = 1
        End If
        For Num = 0 To DataGridView6.RowCount - EndLine
            FormView.TextBox1.Text = FormView.TextBox1.Text & Separator & "Delay=" & DataGridView6.Rows(Num).Cells(0).Value & ", " & "Interval=" & DataGridView6.Rows(Num).Cells(1).Value & ", " & "Exposure=" & DataGridView6.Rows(Num).Cells(2).Value & ", " & "Total=" & DataGridView6.Rows(Num).Cells(3).Value & ", " & "ISO=" & DataGridView6.Rows(Num).Cells(4).Value & ", " & "Prefix=" & DataGridView6.Rows(Num).Cells(5).Value & ", " & "Type=" & DataGridView6.Rows(Num).Cells(6).Value & ", " & "Av=" & DataGridView6.Rows(Num).Cells(7).Value & ", " & "Quality=" & DataGridView6.Rows(Num).Cells(8).Value & ", " & "Focus=" & DataGridView6.Rows(Num).Cells(9).Value & ","
            Separator = ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' Writes grid 7 in the eleven-column Gain, Filter, Bin, Size form, with the same row rules as
    ''' UpdateView2.
    ''' </summary>
    Private Sub UpdateView7()
        Dim index As Integer
        Dim EndLine As Integer
        Dim Separator As String
        Dim Num As Integer

        index = DataGridView7.RowCount
        EndLine = 2
        Separator = ""

        FormView.TextBox1.Text = CameraModel & ControlChars.CrLf
        If DataGridView7.Rows(index - 1).Cells(0).Value <> "" Then
            EndLine = 1
        End If
        For Num = 0 To DataGridView7.RowCount - EndLine
            FormView.TextBox1.Text = FormView.TextBox1.Text & Separator & "Delay=" & DataGridView7.Rows(Num).Cells(0).Value & ", " & "Interval=" & DataGridView7.Rows(Num).Cells(1).Value & ", " & "Exposure=" & DataGridView7.Rows(Num).Cells(2).Value & ", " & "Total=" & DataGridView7.Rows(Num).Cells(3).Value & ", " & "Gain=" & DataGridView7.Rows(Num).Cells(4).Value & ", " & "Prefix=" & DataGridView7.Rows(Num).Cells(5).Value & ", " & "Type=" & DataGridView7.Rows(Num).Cells(6).Value & ", " & "Filter=" & DataGridView7.Rows(Num).Cells(7).Value & ", " & "Bin=" & DataGridView7.Rows(Num).Cells(8).Value & ", " & "Size=" & DataGridView7.Rows(Num).Cells(9).Value & ", " & "Focus=" & DataGridView7.Rows(Num).Cells(10).Value & ","
            Separator = ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' Writes grid 8 in the eleven-column form. Its steps are explained line by line below, and
    ''' they hold for every UpdateView method.
    ''' </summary>
    Private Sub UpdateView8()
        Dim index As Integer
        Dim EndLine As Integer
        Dim Separator As String
        Dim Num As Integer

        index = DataGridView8.RowCount
        EndLine = 2
        Separator = ""

        ' CameraModel is this tab's header, set by SetCameraModel or by the file last read.
        FormView.TextBox1.Text = CameraModel & ControlChars.CrLf
        ' A cell holding Nothing compares equal to "" here, so an untouched row counts as empty.
        If DataGridView8.Rows(index - 1).Cells(0).Value <> "" Then
            EndLine = 1
        End If
        ' EndLine 2 leaves out the last row unless its first cell holds a value. Example: 4 rows
        ' with an empty last Delay print rows 0 to 2.
        For Num = 0 To DataGridView8.RowCount - EndLine
            ' Each line ends with ",", and ReadExpFile drops the empty piece after it. The key
            ' order must match the column order ReadExpFile reads back.
            FormView.TextBox1.Text = FormView.TextBox1.Text & Separator & "Delay=" & DataGridView8.Rows(Num).Cells(0).Value & ", " & "Interval=" & DataGridView8.Rows(Num).Cells(1).Value & ", " & "Exposure=" & DataGridView8.Rows(Num).Cells(2).Value & ", " & "Total=" & DataGridView8.Rows(Num).Cells(3).Value & ", " & "Gain=" & DataGridView8.Rows(Num).Cells(4).Value & ", " & "Prefix=" & DataGridView8.Rows(Num).Cells(5).Value & ", " & "Type=" & DataGridView8.Rows(Num).Cells(6).Value & ", " & "Filter=" & DataGridView8.Rows(Num).Cells(7).Value & ", " & "Bin=" & DataGridView8.Rows(Num).Cells(8).Value & ", " & "Size=" & DataGridView8.Rows(Num).Cells(9).Value & ", " & "Focus=" & DataGridView8.Rows(Num).Cells(10).Value & ","
            ' The separator goes only between lines, so the text has no trailing line break.
            Separator = ControlChars.CrLf
        Next

    End Sub
    ''' <summary>
    ''' A cancelled dialog leaves the grids, the header and the view text unchanged. Only a path
    ''' confirmed with OK reaches ReadExpFile.
    ''' </summary>
    Private Sub ButtonOpen_Click(sender As Object, e As EventArgs) Handles ButtonOpen.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ReadExpFile(OpenFileDialog1.FileName)
        End If
    End Sub
    ''' <summary>
    ''' Loads a file written in the UpdateView form. The first line is the camera header, which
    ''' picks a tab, clears its grid and runs ButtonClear. Each later line is cut into values and
    ''' added as a row to the grid chosen by Camera. When every line has been read without error,
    ''' the view text box shows the file as read.
    ''' </summary>
    Private Sub ReadExpFile(ByVal File As String)
        Dim LineText As String
        Dim FileText As String
        Dim words() As String
        Dim word() As String
        Dim index As Integer
        Dim LineCount As Integer

        ' FileText gathers every line read, and LineCount tells the header apart from data lines.
        LineText = "" : FileText = ""
        index = 0 : LineCount = 0
        ' There are eleven slots, 0 to 10, the width of the widest grids. A line with more than
        ' twelve comma pieces throws, and the Catch ends the read.
        ReDim word(10)

        Try

            ' The status is set before the file is opened, so if opening or reading fails, the
            ' Catch overwrites it with the error message.
            StatusLabel1.Text = "Read file '" & File & "'"
            ' Encoding.Default is the system ANSI code page, so a file saved in another encoding
            ' may read non-ASCII text wrongly.
            Using sr As New StreamReader(File, System.Text.Encoding.Default)
                ' EndOfStream is checked before each ReadLine, so an empty file adds no rows and
                ' leaves the view text as the empty FileText.
                While Not sr.EndOfStream
                    ' ReadLine returns the line without its line break, which is why CrLf is added
                    ' back when FileText is rebuilt.
                    LineText = sr.ReadLine
                    ' Split gives one more piece than there are commas. An empty line gives a
                    ' single empty piece.
                    words = Split(LineText, ",")

                    ' Only the first line is treated as the header. Its comma pieces are split but
                    ' never used.
                    If LineCount = 0 Then
                        ' CameraModel takes the raw line before it is matched, so the unsupported
                        ' message shows exactly what the file held.
                        CameraModel = LineText
                        ' The match is against the whole first line, so any extra character, such
                        ' as a trailing space, lands in Case Else.
                        Select Case CameraModel
                            ' Each supported header clears one grid and selects one tab. Tab k
                            ' goes with grid k + 1, which is the grid ButtonClear and the fill
                            ' buttons use for Camera value k. For example, Camera_Canon_60Da
                            ' selects tab 5 and grid 6.
                            Case Camera_Canon_60Da
                                DataGridView6.Rows.Clear()
                                TabControl1.SelectedIndex = 5
                            Case Camera_Canon_XS
                                DataGridView1.Rows.Clear()
                                TabControl1.SelectedIndex = 0
                            Case Camera_Atik
                                DataGridView2.Rows.Clear()
                                TabControl1.SelectedIndex = 1
                            Case Camera_StarShoot
                                DataGridView3.Rows.Clear()
                                TabControl1.SelectedIndex = 2
                            Case Camera_Canon_T3i
                                DataGridView4.Rows.Clear()
                                TabControl1.SelectedIndex = 3
                            Case Camera_StarLight_Xpress_M25C
                                DataGridView5.Rows.Clear()
                                TabControl1.SelectedIndex = 4
                            Case Camera_ZWO
                                DataGridView7.Rows.Clear()
                                TabControl1.SelectedIndex = 6
                            Case Camera_ST2000XCM
                                DataGridView8.Rows.Clear()
                                TabControl1.SelectedIndex = 7
                            ' For an unknown header, nothing has been cleared yet. This branch
                            ' reports the name and returns before any data line is read.
                            Case Else
                                StatusLabel1.Text = "Camera not supported: '" & CameraModel & "'"
                                ' SetCameraModel is passed Camera, the current value, rather than
                                ' the rejected header.
                                SetCameraModel(Camera)
                                ' The reader is closed here, and the Using block also disposes it
                                ' as Exit Sub leaves.
                                sr.Close()
                                ' This leaves every grid, the header and the view text as they were.
                                Exit Sub
                        End Select
                        ' This clears the grid chosen by Camera, which is not the one cleared
                        ' above when Camera and the header disagree.
                        ButtonClear.PerformClick()
                    Else
                        ' This stops one short of the last piece because written lines end with a
                        ' comma, which leaves an empty final piece. For "Delay=0, Interval=5,"
                        ' Split gives three pieces and only indexes 0 and 1 are read.
                        ReDim word(10)
                        ' For an empty line, UBound is 0, so this loop runs zero times. The row
                        ' added below then holds only Nothing values.
                        For index = 0 To UBound(words) - 1
                            ' This keeps the text after the first "=". A field without "=" is kept
                            ' whole, since InStr returns 0. The space after each comma sits before
                            ' the key, so values come out without it.
                            word(index) = Mid(words(index), InStr(words(index), "=") + 1)
                        Next

                        ' Data lines go to the grid picked by Camera, not by the header. The
                        ' header only selects a tab and clears its own grid, so Camera must
                        ' already point at that same grid for the rows to land on the tab shown.
                        Select Case Camera
                            ' The order of the Case labels does not matter. Cameras 0, 3 and 5 get
                            ' ten values, and word(10) is dropped for them. The rest get all
                            ' eleven, matching the key counts the UpdateView methods write.
                            Case 5
                                ' Rows.Add fills cells in column order, so word(0) lands in the
                                ' Delay column and word(9) in the tenth column.
                                DataGridView6.Rows.Add(word(0), word(1), word(2), word(3), word(4), word(5), word(6), word(7), word(8), word(9))
                            Case 0
                                DataGridView1.Rows.Add(word(0), word(1), word(2), word(3), word(4), word(5), word(6), word(7), word(8), word(9))
                            Case 1
                                DataGridView2.Rows.Add(word(0), word(1), word(2), word(3), word(4), word(5), word(6), word(7), word(8), word(9), word(10))
                            Case 2
                                DataGridView3.Rows.Add(word(0), word(1), word(2), word(3), word(4), word(5), word(6), word(7), word(8), word(9), word(10))
                            Case 3
                                DataGridView4.Rows.Add(word(0), word(1), word(2), word(3), word(4), word(5), word(6), word(7), word(8), word(9))
                            Case 4
                                DataGridView5.Rows.Add(word(0), word(1), word(2), word(3), word(4), word(5), word(6), word(7), word(8), word(9), word(10))
                            Case 6
                                DataGridView7.Rows.Add(word(0), word(1), word(2), word(3), word(4), word(5), word(6), word(7), word(8), word(9), word(10))
                            Case 7
                                DataGridView8.Rows.Add(word(0), word(1), word(2), word(3), word(4), word(5), word(6), word(7), word(8), word(9), word(10))
                        End Select

                    End If

                    ' The raw file, header included, is rebuilt here. It replaces the view text
                    ' only after the last line is read.
                    FileText = FileText & LineText & ControlChars.CrLf
                    ' LineCount grows after every line, header included, so only the first line is
                    ' ever matched against camera names.
                    LineCount += 1

                End While
                ' The reader closes before the view text is set, and the Using block disposes it
                ' again on exit.
                sr.Close()

                ' This runs only after the whole file has been read. A failure part way through
                ' leaves the old view text and jumps to the Catch.
                FormView.TextBox1.Text = FileText
            End Using

        Catch ex As Exception
            ' Any failure ends the read, and rows already added stay in the grid.
            StatusLabel1.Text = ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' Saves the window sizes, paths, combo choices and tab, then ends the application. Settings
    ''' must be saved before Application.Exit, or the values set here are not written.
    ''' </summary>
    Private Sub ButtonExit_Click(sender As Object, e As EventArgs) Handles ButtonExit.Click
        ' NeedUpgrade is stored as False on every exit through this button.
        My.Settings.NeedUpgrade = False
        My.Settings.MainHeight = Me.Height
        My.Settings.MainWidth = Me.Width
        ' The view is closed before ViewW and ViewH are read, so sizes set while it closes are the
        ' ones saved.
        If FormView.Visible Then FormView.Close()
        My.Settings.ViewWidth = ViewW
        My.Settings.ViewHeight = ViewH
        ' ImagesPlus_Dir is stored as it stands, with no check that the folder exists.
        My.Settings.ImagesPlus = ImagesPlus_Dir
        ' SelectedIndex is -1 when nothing is chosen, so -1 can be saved for either combo box.
        My.Settings.SetExp = ComboBoxExp.SelectedIndex
        My.Settings.ZWO = ComboBoxZWO.SelectedIndex
        ' This stores the tab index, not Camera.
        My.Settings.Camera = TabControl1.SelectedIndex
        ' Save writes every value set above in one step. A value changed after this call is not
        ' saved.
        My.Settings.Save()
        Application.Exit()

    End Sub
    ''' <summary>
    ''' Column indexes follow the order UpdateView8 writes: 2 Exposure, 3 Total, 5 Prefix.
    ''' </summary>
    Private Sub ButtonFillPrefix_Click(sender As Object, e As EventArgs) Handles ButtonFillPrefix.Click
        ' Prefix is column 5 in both the ten-column and the eleven-column layouts, so one index
        ' serves every grid.
        FillColumn(5)
    End Sub
    Private Sub ButtonFillExposure_Click(sender As Object, e As EventArgs) Handles ButtonFillExposure.Click
        ' Exposure is column 2 in both layouts.
        FillColumn(2)
    End Sub
    Private Sub ButtonFillTotal_Click(sender As Object, e As EventArgs) Handles ButtonFillTotal.Click
        ' Total is column 3 in both layouts.
        FillColumn(3)
    End Sub
    ''' <summary>
    ''' Copies row 0's value in column ColNum onto rows 1 to RowCount - 2 of the grid chosen by
    ''' Camera. The last row is never touched. A Camera value outside 0 to 7 matches no Case and
    ''' changes nothing. ColNum must be a valid column in the chosen grid.
    ''' </summary>
    Private Sub FillColumn(ByVal ColNum As Integer)
        Dim I As Integer
        Dim FirstRowItem As String
        Dim RowCount As Integer

        ' FirstRowItem is reset on each call, so the value copied always comes from row 0 of the
        ' grid being filled.
        FirstRowItem = ""

        Select Case Camera
            Case 0
                RowCount = DataGridView1.RowCount - 1

                ' RowCount already leaves out the last row, so this needs at least three rows.
                ' With 5 rows, rows 1 to 3 get row 0's value and row 4 is untouched.
                If RowCount > 1 Then
                    FirstRowItem = DataGridView1.Rows(0).Cells(ColNum).Value
                    For I = 1 To RowCount - 1
                        DataGridView1.Rows(I).Cells(ColNum).Value = FirstRowItem
                    Next
                End If

            ' Every other Case repeats the steps of Case 0 on its own grid. Only the grid changes,
            ' since the three column indexes passed in are the same in both layouts.
            Case 1
                RowCount = DataGridView2.RowCount - 1

                If RowCount > 1 Then
                    ' Row 0 is read once before the loop. The loop starts at row 1, so row 0
                    ' itself is never written.
                    FirstRowItem = DataGridView2.Rows(0).Cells(ColNum).Value
                    For I = 1 To RowCount - 1
                        DataGridView2.Rows(I).Cells(ColNum).Value = FirstRowItem
                    Next
                End If

            Case 2
                RowCount = DataGridView3.RowCount - 1

                If RowCount > 1 Then
                    FirstRowItem = DataGridView3.Rows(0).Cells(ColNum).Value
                    For I = 1 To RowCount - 1
                        DataGridView3.Rows(I).Cells(ColNum).Value = FirstRowItem
                    Next
                End If

            Case 3
                RowCount = DataGridView4.RowCount - 1

                If RowCount > 1 Then
                    FirstRowItem = DataGridView4.Rows(0).Cells(ColNum).Value
                    For I = 1 To RowCount - 1
                        DataGridView4.Rows(I).Cells(ColNum).Value = FirstRowItem
                    Next
                End If

            Case 4
                RowCount = DataGridView5.RowCount - 1

                If RowCount > 1 Then
                    FirstRowItem = DataGridView5.Rows(0).Cells(ColNum).Value
                    For I = 1 To RowCount - 1
                        DataGridView5.Rows(I).Cells(ColNum).Value = FirstRowItem
                    Next
                End If

            Case 5
                RowCount = DataGridView6.RowCount - 1

                If RowCount > 1 Then
                    FirstRowItem = DataGridView6.Rows(0).Cells(ColNum).Value
                    For I = 1 To RowCount - 1
                        DataGridView6.Rows(I).Cells(ColNum).Value = FirstRowItem
                    Next
                End If

            Case 6
                RowCount = DataGridView7.RowCount - 1

                If RowCount > 1 Then
                    FirstRowItem = DataGridView7.Rows(0).Cells(ColNum).Value
                    For I = 1 To RowCount - 1
                        DataGridView7.Rows(I).Cells(ColNum).Value = FirstRowItem
                    Next
                End If

            Case 7
                RowCount = DataGridView8.RowCount - 1

                If RowCount > 1 Then
                    FirstRowItem = DataGridView8.Rows(0).Cells(ColNum).Value
                    For I = 1 To RowCount - 1
                        DataGridView8.Rows(I).Cells(ColNum).Value = FirstRowItem
                    Next
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Copies every column of row 0 onto rows 1 to RowCount - 2 of the grid chosen by Camera. This
    ''' is the same row range FillColumn uses, but for the whole row. Example: with 4 rows, rows 1
    ''' and 2 become copies of row 0, and row 3 stays as it was.
    ''' </summary>
    Private Sub ButtonFill_Click(sender As Object, e As EventArgs) Handles ButtonFill.Click
        Dim I As Integer
        Dim J As Integer
        Dim RowCount As Integer


        Select Case Camera
            Case 0
                ' The last row is left out by this bound, as in FillColumn.
                RowCount = DataGridView1.RowCount - 1

                If RowCount > 1 Then
                    For I = 1 To RowCount - 1
                        ' Each column range here must match the value count its grid gets in
                        ' ReadExpFile: ten for grids 1, 4 and 6, eleven for the rest.
                        For J = 0 To 9
                            DataGridView1.Rows(I).Cells(J).Value = DataGridView1.Rows(0).Cells(J).Value
                        Next
                    Next
                End If

            Case 1
                RowCount = DataGridView2.RowCount - 1

                If RowCount > 1 Then
                    For I = 1 To RowCount - 1
                        ' Grid 2 uses the eleven-column layout, so columns 0 to 10 are copied.
                        For J = 0 To 10
                            DataGridView2.Rows(I).Cells(J).Value = DataGridView2.Rows(0).Cells(J).Value
                        Next
                    Next
                End If

            Case 2
                RowCount = DataGridView3.RowCount - 1

                If RowCount > 1 Then
                    For I = 1 To RowCount - 1
                        For J = 0 To 10
                            DataGridView3.Rows(I).Cells(J).Value = DataGridView3.Rows(0).Cells(J).Value
                        Next
                    Next
                End If

            Case 3
                RowCount = DataGridView4.RowCount - 1
                If RowCount > 1 Then
                    For I = 1 To RowCount - 1
                        ' Grid 4 uses the ten-column layout, so columns 0 to 9 are copied.
                        For J = 0 To 9
                            DataGridView4.Rows(I).Cells(J).Value = DataGridView4.Rows(0).Cells(J).Value
                        Next
                    Next
                End If

            Case 4
                RowCount = DataGridView5.RowCount - 1
                If RowCount > 1 Then
                    For I = 1 To RowCount - 1
                        For J = 0 To 10
                            DataGridView5.Rows(I).Cells(J).Value = DataGridView5.Rows(0).Cells(J).Value
                        Next
                    Next
                End If

            Case 5
                RowCount = DataGridView6.RowCount - 1
                If RowCount > 1 Then
                    For I = 1 To RowCount - 1
                        For J = 0 To 9
                            DataGridView6.Rows(I).Cells(J).Value = DataGridView6.Rows(0).Cells(J).Value
                        Next
                    Next
                End If

            Case 6
                RowCount = DataGridView7.RowCount - 1
                If RowCount > 1 Then
                    For I = 1 To RowCount - 1
                        For J = 0 To 10
                            DataGridView7.Rows(I).Cells(J).Value = DataGridView7.Rows(0).Cells(J).Value
                        Next
                    Next
                End If

            Case 7
                RowCount = DataGridView8.RowCount - 1
                If RowCount > 1 Then
                    For I = 1 To RowCount - 1
                        For J = 0 To 10
                            DataGridView8.Rows(I).Cells(J).Value = DataGridView8.Rows(0).Cells(J).Value
                        Next
                    Next
                End If

        End Select


    End Sub
    ''' <summary>
    ''' Copies the current row of the grid chosen by Camera into the row just above the last one.
    ''' The target's old contents are overwritten, and no rows are added. If the current row is the
    ''' target itself, each cell is copied onto itself and nothing changes.
    ''' </summary>
    Private Sub ButtonFillCur_Click(sender As Object, e As EventArgs) Handles ButtonFillCur.Click
        Dim RowCount As Integer
        Dim CurRow As Integer
        Dim index As Integer

        Select Case Camera
            Case 0
                CurRow = DataGridView1.CurrentRow.Index
                ' This is the index of the row just above the last one; with 5 rows it is 3. It
                ' needs a current row and at least three rows.
                RowCount = DataGridView1.RowCount - 2

                If RowCount > 0 Then
                    For index = 0 To 9
                        ' Each cell is copied from CurRow in turn. A Nothing source cell makes the
                        ' target cell Nothing too.
                        DataGridView1.Rows(RowCount).Cells(index).Value = DataGridView1.Rows(CurRow).Cells(index).Value
                    Next

                End If

            Case 1
                CurRow = DataGridView2.CurrentRow.Index
                RowCount = DataGridView2.RowCount - 2

                If RowCount > 0 Then
                    ' Grid 2 copies its eleven columns, 0 to 10.
                    For index = 0 To 10
                        DataGridView2.Rows(RowCount).Cells(index).Value = DataGridView2.Rows(CurRow).Cells(index).Value
                    Next

                End If

            Case 2
                CurRow = DataGridView3.CurrentRow.Index
                RowCount = DataGridView3.RowCount - 2

                If RowCount > 0 Then
                    For index = 0 To 10
                        DataGridView3.Rows(RowCount).Cells(index).Value = DataGridView3.Rows(CurRow).Cells(index).Value
                    Next

                End If

            Case 3
                CurRow = DataGridView4.CurrentRow.Index
                RowCount = DataGridView4.RowCount - 2

                If RowCount > 0 Then
                    ' Grid 4 copies its ten columns, 0 to 9.
                    For index = 0 To 9
                        DataGridView4.Rows(RowCount).Cells(index).Value = DataGridView4.Rows(CurRow).Cells(index).Value
                    Next

                End If

            Case 4
                CurRow = DataGridView5.CurrentRow.Index
                RowCount = DataGridView5.RowCount - 2

                If RowCount > 0 Then
                    For index = 0 To 10
                        DataGridView5.Rows(RowCount).Cells(index).Value = DataGridView5.Rows(CurRow).Cells(index).Value
                    Next

                End If

            Case 5
                CurRow = DataGridView6.CurrentRow.Index
                RowCount = DataGridView6.RowCount - 2

                If RowCount > 0 Then
                    For index = 0 To 9
                        DataGridView6.Rows(RowCount).Cells(index).Value = DataGridView6.Rows(CurRow).Cells(index).Value
                    Next

                End If

            Case 6
                CurRow = DataGridView7.CurrentRow.Index
                RowCount = DataGridView7.RowCount - 2

                If RowCount > 0 Then
                    For index = 0 To 10
                        DataGridView7.Rows(RowCount).Cells(index).Value = DataGridView7.Rows(CurRow).Cells(index).Value
                    Next
                End If

            Case 7
                CurRow = DataGridView8.CurrentRow.Index
                RowCount = DataGridView8.RowCount - 2

                If RowCount > 0 Then
                    For index = 0 To 10
                        DataGridView8.Rows(RowCount).Cells(index).Value = DataGridView8.Rows(CurRow).Cells(index).Value
                    Next
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Copies the current row onto every row from the current one down to the row before the last,
    ''' in the grid chosen by Camera. Example: with 6 rows and row 2 current, RowCount is 5, so rows
    ''' 2 to 4 are written and row 5 is untouched. The current row must exist, because CurrentRow is
    ''' read first.
    ''' </summary>
    Private Sub ButtonFillDown_Click(sender As Object, e As EventArgs) Handles ButtonFillDown.Click
        Dim index As Integer
        Dim RowCount As Integer
        Dim CurRow As Integer
        Dim Col As Integer

        Select Case Camera
            Case 0
                RowCount = DataGridView1.RowCount - 1
                CurRow = DataGridView1.CurrentRow.Index

                ' This needs at least three rows in all, the same bound as ButtonFill. With fewer
                ' rows, nothing is copied.
                If RowCount > 1 Then
                    ' This starts at the current row, so that row is copied onto itself first. If
                    ' the current row is the last one, the loop runs zero times.
                    For index = CurRow To RowCount - 1
                        For Col = 0 To 9
                            ' The source row is read fresh for each cell, but it is never changed
                            ' by the loop, so every target gets the same values.
                            DataGridView1.Rows(index).Cells(Col).Value = DataGridView1.Rows(CurRow).Cells(Col).Value
                        Next
                    Next
                End If

            Case 1
                RowCount = DataGridView2.RowCount - 1
                CurRow = DataGridView2.CurrentRow.Index

                If RowCount > 1 Then
                    For index = CurRow To RowCount - 1
                        ' Grid 2 copies its eleven columns, 0 to 10.
                        For Col = 0 To 10
                            DataGridView2.Rows(index).Cells(Col).Value = DataGridView2.Rows(CurRow).Cells(Col).Value
                        Next
                    Next
                End If

            Case 2
                RowCount = DataGridView3.RowCount - 1
                CurRow = DataGridView3.CurrentRow.Index
                If RowCount > 1 Then
                    For index = CurRow To RowCount - 1
                        For Col = 0 To 10
                            DataGridView3.Rows(index).Cells(Col).Value = DataGridView3.Rows(CurRow).Cells(Col).Value
                        Next
                    Next
                End If

            Case 3
                RowCount = DataGridView4.RowCount - 1
                CurRow = DataGridView4.CurrentRow.Index
                If RowCount > 1 Then
                    For index = CurRow To RowCount - 1
                        ' Grid 4 copies its ten columns, 0 to 9.
                        For Col = 0 To 9
                            DataGridView4.Rows(index).Cells(Col).Value = DataGridView4.Rows(CurRow).Cells(Col).Value
                        Next
                    Next
                End If

            Case 4
                RowCount = DataGridView5.RowCount - 1
                CurRow = DataGridView5.CurrentRow.Index
                If RowCount > 1 Then
                    For index = CurRow To RowCount - 1
                        For Col = 0 To 10
                            DataGridView5.Rows(index).Cells(Col).Value = DataGridView5.Rows(CurRow).Cells(Col).Value
                        Next
                    Next
                End If

            Case 5
                RowCount = DataGridView6.RowCount - 1
                CurRow = DataGridView6.CurrentRow.Index
                If RowCount > 1 Then
                    For index = CurRow To RowCount - 1
                        For Col = 0 To 9
                            DataGridView6.Rows(index).Cells(Col).Value = DataGridView6.Rows(CurRow).Cells(Col).Value
                        Next
                    Next
                End If

            Case 6
                RowCount = DataGridView7.RowCount - 1
                CurRow = DataGridView7.CurrentRow.Index
                If RowCount > 1 Then
                    For index = CurRow To RowCount - 1
                        For Col = 0 To 10
                            DataGridView7.Rows(index).Cells(Col).Value = DataGridView7.Rows(CurRow).Cells(Col).Value
                        Next
                    Next
                End If

            Case 7
                RowCount = DataGridView8.RowCount - 1
                CurRow = DataGridView8.CurrentRow.Index
                If RowCount > 1 Then
                    For index = CurRow To RowCount - 1
                        For Col = 0 To 10
                            DataGridView8.Rows(index).Cells(Col).Value = DataGridView8.Rows(CurRow).Cells(Col).Value
                        Next
                    Next
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Only the current camera's grid is cleared.
    ''' </summary>
    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click

        ' Camera values 0 to 7 map to grids 1 to 8, the same mapping ReadExpFile and the fill
        ' buttons use. Any other value clears nothing. ReadExpFile triggers this through
        ' PerformClick after reading the header.
        Select Case Camera
            Case 0
                DataGridView1.Rows.Clear()
            Case 1
                DataGridView2.Rows.Clear()
            Case 2
                DataGridView3.Rows.Clear()
            Case 3
                DataGridView4.Rows.Clear()
            Case 4
                DataGridView5.Rows.Clear()
            Case 5
                DataGridView6.Rows.Clear()
            Case 6
                DataGridView7.Rows.Clear()
            Case 7
                DataGridView8.Rows.Clear()
        End Select

    End Sub

#End Region

End Class
