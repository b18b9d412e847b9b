' Keeps an imaging plan spread over eight tabbed grids. DataGridView1 to DataGridView8 serve tab
' indices 0 to 7, and every handler picks its grid from the shared Camera field. The tab-change
' handler sets Camera and then calls SetCameraModel, which fixes CameraModel and shows the
' exposure controls that suit that tab. The totals button sums each row's exposure and frame count
' into a total exposure time and an elapsed time, both shown as seconds and h:m:s. The other
' buttons delete the current row, write a chosen exposure into it, or add a row and fill it from
' the current one.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works on the grid for the current Camera. For each counted row it adds exposure × quantity
    ''' to etotal, and (exposure + cell 0 + cell 1) × quantity to etime. A Camera outside 0 to 7
    ''' matches no case, so both labels show "0 seconds, h:m:s (0:00:00)".
    ''' </summary>
    Private Sub ButtonExpTime_Click(sender As System.Object, e As System.EventArgs) Handles ButtonExpTime.Click
        Dim exp As Integer = 0
        Dim exp_single As Single = 0
        Dim quan As Integer = 0
        Dim etotal As Integer
        Dim etot_hr As Integer = 0
        Dim etot_min As Integer = 0
        Dim strE As String = ""
        Dim strQ As String = ""
        Dim etime As Integer = 0
        Dim eltime As Integer = 0
        Dim etot_sec As Integer = 0
        Dim k As Integer = 0
        Dim nrow As Integer = NumRows()
        ' LastRow gives 1 or 2, so the loops below run to RowCount - 1 or RowCount - 2. It is
        ' called before the Try, so an exception it raises is not shown in LabelExpTime.
        Dim last_row As Integer = LastRow()

        Try
            ' Tabs 0, 3 and 5 hold exposure in cell 2 as text with a double-quote character, which
            ' is parsed below. The other tabs convert cell 2 straight to Single.
            Select Case Camera
                Case 0
                    ' With 4 rows whose last cell 0 is blank, last_row is 2 and k runs 0 to 2. The
                    ' blank last row is left out.
                    For k = 0 To DataGridView1.RowCount - last_row
                        strE = DataGridView1.Rows(k).Cells(2).Value
                        ' A trailing double quote is stripped and the rest converted, so 30" gives
                        ' 30. Otherwise the text before the first double quote is used. Text with
                        ' no double quote counts as 0 seconds.
                        If Not (Microsoft.VisualBasic.Strings.Right(strE, 1) = Chr(34)) Then 'No Seconds (")
                            If (InStr(strE, Chr(34)) > 0) Then ' Check for Minutes (")
                                exp = Mid(strE, 1, InStr(strE, Chr(34)) - 1) 'Get Exposure Time in Seconds
                            Else 'Without Minutes (")
                                exp = 0
                            End If
                        Else 'With Seconds (")
                            exp = Mid(strE, 1, strE.Length - 1)
                        End If
                        ' An empty or Nothing cell compares equal to "" here, so the row counts 0
                        ' frames and adds nothing to either total.
                        If (DataGridView1.Rows(k).Cells(3).Value <> "") Then
                            quan = DataGridView1.Rows(k).Cells(3).Value
                        Else
                            quan = 0
                        End If
                        ' For exposure 30 and quantity 10, etotal grows by 300.
                        etotal = etotal + exp * quan
                        strQ = DataGridView1.Rows(k).Cells(0).Value
                        ' Cells 0 and 1 are multiplied by the frame count and added, with the row's
                        ' exposure, to the elapsed time. A blank or non-numeric cell fails the
                        ' conversion and ends up in the Catch.
                        etime = etime + exp * quan + strQ * quan
                        strQ = DataGridView1.Rows(k).Cells(1).Value
                        etime = etime + strQ * quan
                    Next
                Case 1
                    For k = 0 To DataGridView2.RowCount - last_row
                        ' exp_single allows fractional exposures. A cell that cannot convert to
                        ' Single throws, and the Catch shows the message.
                        exp_single = DataGridView2.Rows(k).Cells(2).Value
                        If (DataGridView2.Rows(k).Cells(3).Value <> "") Then
                            quan = DataGridView2.Rows(k).Cells(3).Value
                        Else
                            quan = 0
                        End If
                        ' The Single sum is rounded back into the Integer etotal with banker's
                        ' rounding. For example, 0 + 0.5 × 5 = 2.5 stores 2.
                        etotal = etotal + exp_single * quan
                        strQ = DataGridView2.Rows(k).Cells(0).Value
                        ' With exposure 30, cell 0 = 2, cell 1 = 5 and quantity 10, etime grows by
                        ' 300 + 20 + 50 = 370.
                        etime = etime + exp_single * quan + strQ * quan
                        strQ = DataGridView2.Rows(k).Cells(1).Value
                        etime = etime + strQ * quan
                    Next
                    etotal = etotal + exp * quan
                Case 2
                    For k = 0 To DataGridView3.RowCount - last_row
                        exp_single = DataGridView3.Rows(k).Cells(2).Value
                        If (DataGridView3.Rows(k).Cells(3).Value <> "") Then
                            quan = DataGridView3.Rows(k).Cells(3).Value
                        Else
                            quan = 0
                        End If
                        etotal = etotal + exp_single * quan
                        strQ = DataGridView3.Rows(k).Cells(0).Value
                        etime = etime + exp_single * quan + strQ * quan
                        strQ = DataGridView3.Rows(k).Cells(1).Value
                        etime = etime + strQ * quan
                    Next
                    etotal = etotal + exp * quan
                Case 3
                    For k = 0 To DataGridView4.RowCount - last_row
                        strE = DataGridView4.Rows(k).Cells(2).Value
                        If Not (Microsoft.VisualBasic.Strings.Right(strE, 1) = Chr(34)) Then 'No Seconds (")
                            If (InStr(strE, Chr(34)) > 0) Then ' Check for Minutes (")
                                exp = Mid(strE, 1, InStr(strE, Chr(34)) - 1) 'Get Exposure Time in Seconds
                            Else 'Without Minutes (")
                                exp = 0
                            End If
                        Else 'With Seconds (")
                            exp = Mid(strE, 1, strE.Length - 1)
                        End If
                        If (DataGridView4.Rows(k).Cells(3).Value <> "") Then
                            quan = DataGridView4.Rows(k).Cells(3).Value
                        Else
                            quan = 0
                        End If
                        etotal = etotal + exp * quan
                        strQ = DataGridView4.Rows(k).Cells(0).Value
                        etime = etime + exp * quan + strQ * quan
                        strQ = DataGridView4.Rows(k).Cells(1).Value
                        etime = etime + strQ * quan
                    Next
                Case 4
                    For k = 0 To DataGridView5.RowCount - last_row
                        exp_single = DataGridView5.Rows(k).Cells(2).Value
                        If (DataGridView5.Rows(k).Cells(3).Value <> "") Then
                            quan = DataGridView5.Rows(k).Cells(3).Value
                        Else
                            quan = 0
                        End If
                        etotal = etotal + exp_single * quan
                        strQ = DataGridView5.Rows(k).Cells(0).Value
                        etime = etime + exp_single * quan + strQ * quan
                        strQ = DataGridView5.Rows(k).Cells(1).Value
                        etime = etime + strQ * quan
                    Next
                    etotal = etotal + exp * quan
                Case 5
                    For k = 0 To DataGridView6.RowCount - last_row
                        strE = DataGridView6.Rows(k).Cells(2).Value
                        If Not (Microsoft.VisualBasic.Strings.Right(strE, 1) = Chr(34)) Then 'No Seconds (")
                            If (InStr(strE, Chr(34)) > 0) Then ' Check for Minutes (")
                                exp = Mid(strE, 1, InStr(strE, Chr(34)) - 1) 'Get Exposure Time in Seconds
                            Else 'Without Minutes (")
                                exp = 0
                            End If
                        Else 'With Seconds (")
                            exp = Mid(strE, 1, strE.Length - 1)
                        End If
                        If (DataGridView6.Rows(k).Cells(3).Value <> "") Then
                            quan = DataGridView6.Rows(k).Cells(3).Value
                        Else
                            quan = 0
                        End If
                        etotal = etotal + exp * quan
                        strQ = DataGridView6.Rows(k).Cells(0).Value
                        etime = etime + exp * quan + strQ * quan
                        strQ = DataGridView6.Rows(k).Cells(1).Value
                        etime = etime + strQ * quan
                    Next
                Case 6
                    For k = 0 To DataGridView7.RowCount - last_row
                        exp_single = DataGridView7.Rows(k).Cells(2).Value
                        If (DataGridView7.Rows(k).Cells(3).Value <> "") Then
                            quan = DataGridView7.Rows(k).Cells(3).Value
                        Else
                            quan = 0
                        End If
                        etotal = etotal + exp_single * quan
                        strQ = DataGridView7.Rows(k).Cells(0).Value
                        etime = etime + exp_single * quan + strQ * quan
                        strQ = DataGridView7.Rows(k).Cells(1).Value
                        etime = etime + strQ * quan
                    Next
                    etotal = etotal + exp * quan
                Case 7
                    For k = 0 To DataGridView8.RowCount - last_row
                        exp_single = DataGridView8.Rows(k).Cells(2).Value
                        If (DataGridView8.Rows(k).Cells(3).Value <> "") Then
                            quan = DataGridView8.Rows(k).Cells(3).Value
                        Else
                            quan = 0
                        End If
                        etotal = etotal + exp_single * quan
                        strQ = DataGridView8.Rows(k).Cells(0).Value
                        etime = etime + exp_single * quan + strQ * quan
                        strQ = DataGridView8.Rows(k).Cells(1).Value
                        etime = etime + strQ * quan
                    Next
                    etotal = etotal + exp * quan
            End Select

            ' etot_hr holds hours, etot_min minutes and etot_sec seconds. For
            ' example, 3725 gives 1, then 125 / 60 floors to 2, leaving 5, shown as "3725 seconds,
            ' h:m:s (1:02:05)".
            etot_hr = Int(etotal / 3600)
            etot_min = Int((etotal - etot_hr * 3600) / 60)
            etot_sec = etotal - etot_hr * 3600 - etot_min * 60
            LabelExpTime.Text = etotal & " seconds, h:m:s (" & Format(etot_hr, "0:") & Format(etot_min, "00:") & Format(etot_sec, "00)")

            ' The same hour, minute and second split is used for the elapsed time. For example,
            ' 370 gives 0 hours and 6 minutes, with 10 left over, shown as "370 seconds, h:m:s
            ' (0:06:10)".
            etot_hr = Int(etime / 3600)
            etot_min = Int((etime - etot_hr * 3600) / 60)
            eltime = etime - etot_hr * 3600 - etot_min * 60
            LabelElapsedTime.Text = etime & " seconds, h:m:s (" & Format(etot_hr, "0:") & Format(etot_min, "00:") & Format(eltime, "00)")
        Catch ex As Exception
            ' Any failure in the loops or the format steps ends here. Only LabelExpTime gets the
            ' message, and LabelElapsedTime keeps its earlier text.
            LabelExpTime.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Returns the row count of the grid for the current Camera. For a Camera outside 0 to 7, no
    ''' Return runs and the Integer default of 0 comes back.
    ''' </summary>
    Private Function NumRows() As Integer
        Select Case Camera
            Case 0
                Return DataGridView1.RowCount
            Case 1
                Return DataGridView2.RowCount
            Case 2
                Return DataGridView3.RowCount
            Case 3
                Return DataGridView4.RowCount
            Case 4
                Return DataGridView5.RowCount
            Case 5
                Return DataGridView6.RowCount
            Case 6
                Return DataGridView7.RowCount
            Case 7
                Return DataGridView8.RowCount
        End Select
    End Function
    ''' <summary>
    ''' Tells ButtonExpTime_Click how many trailing rows to leave out of its loop. It gives 1 when
    ''' the last row has something in cell 0, and 2 otherwise. The grid must hold at least one row,
    ''' because index RowCount - 1 is read. A Camera outside 0 to 7 leaves the default of 2.
    ''' </summary>
    Private Function LastRow() As Integer
        Dim rows As Integer = 2
        Select Case Camera
            Case 0
                ' A Nothing value compares equal to "" here, so a last row that was never filled
                ' in keeps rows at 2.
                If (DataGridView1.Rows(DataGridView1.RowCount - 1).Cells(0).Value) <> "" Then
                    rows = 1
                End If
            Case 1
                If (DataGridView2.Rows(DataGridView2.RowCount - 1).Cells(0).Value) <> "" Then
                    rows = 1
                End If
            Case 2
                If (DataGridView3.Rows(DataGridView3.RowCount - 1).Cells(0).Value) <> "" Then
                    rows = 1
                End If
            Case 3
                If (DataGridView4.Rows(DataGridView4.RowCount - 1).Cells(0).Value) <> "" Then
                    rows = 1
                End If
            Case 4
                If (DataGridView5.Rows(DataGridView5.RowCount - 1).Cells(0).Value) <> "" Then
                    rows = 1
                End If
            Case 5
                If (DataGridView6.Rows(DataGridView6.RowCount - 1).Cells(0).Value) <> "" Then
                    rows = 1
                End If
            Case 6
                If (DataGridView7.Rows(DataGridView7.RowCount - 1).Cells(0).Value) <> "" Then
                    rows = 1
                End If
            Case 7
                If (DataGridView8.Rows(DataGridView8.RowCount - 1).Cells(0).Value) <> "" Then
                    rows = 1
                End If
        End Select
        Return rows
    End Function

    ''' <summary>
    ''' Writes the exposure picked in ComboBoxExp into cell 2 of the current row. SetCameraModel
    ''' shows this button only for tabs 0, 3 and 5. Those are the tabs whose cell 2 text
    ''' ButtonExpTime_Click parses for a double quote.
    ''' </summary>
    Private Sub ButtonSetExp_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSetExp.Click
        Select Case Camera
            Case 0
                DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(2).Value = ComboBoxExp.SelectedItem
            Case 3
                DataGridView4.Rows(DataGridView4.CurrentRow.Index).Cells(2).Value = ComboBoxExp.SelectedItem
            Case 4
                DataGridView5.Rows(DataGridView5.CurrentRow.Index).Cells(2).Value = ComboBoxExp.SelectedItem
            Case 5
                DataGridView6.Rows(DataGridView6.CurrentRow.Index).Cells(2).Value = ComboBoxExp.SelectedItem
            Case 6
                DataGridView6.Rows(DataGridView6.CurrentRow.Index).Cells(2).Value = ComboBoxExp.SelectedItem
        End Select
    End Sub

    ''' <summary>
    ''' Camera must be set before SetCameraModel runs, because every other handler in this class
    ''' reads Camera to pick its grid.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Camera = TabControl1.SelectedIndex
        SetCameraModel(Camera)
    End Sub
    ''' <summary>
    ''' The Camera parameter hides the field of the same name. Here it holds the tab index passed
    ''' in.
    ''' </summary>
    Private Sub SetCameraModel(ByVal Camera As Integer)
        ' Hidden first so that only case 6 shows it again, and leaving tab 6 always hides it.
        ComboBoxZWO.Visible = False
        ' An index outside 0 to 7 keeps the previous CameraModel and the previous visibility of
        ' ComboBoxExp and ButtonSetExp.
        Select Case Camera
            Case 0
                CameraModel = Camera_Canon_XS
                ComboBoxExp.Visible = True
                ButtonSetExp.Visible = True
            Case 1
                CameraModel = Camera_Atik
                ComboBoxExp.Visible = False
                ButtonSetExp.Visible = False
            Case 2
                CameraModel = Camera_StarShoot
                ComboBoxExp.Visible = False
                ButtonSetExp.Visible = False
            Case 3
                CameraModel = Camera_Canon_T3i
                ComboBoxExp.Visible = True
                ButtonSetExp.Visible = True
            Case 4
                CameraModel = Camera_StarLight_Xpress_M25C
                ComboBoxExp.Visible = False
                ButtonSetExp.Visible = False
            Case 5
                CameraModel = Camera_Canon_60Da
                ComboBoxExp.Visible = True
                ButtonSetExp.Visible = True
            Case 6
                ' Takes whatever string ComboBoxZWO_SelectedIndexChanged last stored in
                ' Camera_ZWO.
                CameraModel = Camera_ZWO
                ComboBoxExp.Visible = False
                ButtonSetExp.Visible = False
                ComboBoxZWO.Visible = True
            Case 7
                CameraModel = Camera_ST2000XCM
                ComboBoxExp.Visible = False
                ButtonSetExp.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Removes the current row from the grid for the current Camera.
    ''' </summary>
    Private Sub ButtonDeleteRow_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDeleteRow.Click
        Select Case Camera
            Case 0
                ' The grid's uncommitted new row cannot be removed, so it is skipped, and clicking
                ' while it is current does nothing.
                If (DataGridView1.CurrentRow.IsNewRow = False) Then
                    DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
                End If
            Case 1
                If (DataGridView2.CurrentRow.IsNewRow = False) Then
                    DataGridView2.Rows.Remove(DataGridView2.CurrentRow)
                End If
            Case 2
                If (DataGridView3.CurrentRow.IsNewRow = False) Then
                    DataGridView3.Rows.Remove(DataGridView3.CurrentRow)
                End If
            Case 3
                If (DataGridView4.CurrentRow.IsNewRow = False) Then
                    DataGridView4.Rows.Remove(DataGridView4.CurrentRow)
                End If
            Case 4
                If (DataGridView5.CurrentRow.IsNewRow = False) Then
                    DataGridView5.Rows.Remove(DataGridView5.CurrentRow)
                End If
            Case 5
                If (DataGridView6.CurrentRow.IsNewRow = False) Then
                    DataGridView6.Rows.Remove(DataGridView6.CurrentRow)
                End If
            Case 6
                If (DataGridView7.CurrentRow.IsNewRow = False) Then
                    DataGridView7.Rows.Remove(DataGridView7.CurrentRow)
                End If
            Case 7
                If (DataGridView8.CurrentRow.IsNewRow = False) Then
                    DataGridView8.Rows.Remove(DataGridView8.CurrentRow)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The add-row click runs first, so the RowCount read below already includes the added row.
    ''' </summary>
    Private Sub ButtonAddRowFill_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAddRowFill.Click
        ButtonAddRow.PerformClick()
        Dim rowsCount As Integer
        Dim ind As Integer
        Select Case Camera
            Case 0
                ' rowsCount is RowCount - 1, and the row filled is rowsCount - 1, the
                ' second-to-last row. For example, 5 rows give rowsCount 4, and row 3 receives the
                ' copy.
                rowsCount = DataGridView1.RowCount - 1
                ind = DataGridView1.CurrentRow.Index
                ' Nothing is copied unless the grid holds at least 3 rows.
                If (rowsCount > 1) Then
                    For i = ind To rowsCount - 1
                        ' Cells 0 to 9 of the current row are copied into the target row. If the
                        ' current row is the target, the values stay the same.
                        For j = 0 To 9
                            DataGridView1.Rows(rowsCount - 1).Cells(j).Value = DataGridView1.Rows(ind).Cells(j).Value
                        Next
                    Next
                End If
            Case 1
                rowsCount = DataGridView2.RowCount - 1
                ind = DataGridView2.CurrentRow.Index
                If (rowsCount > 1) Then
                    ' This grid copies cells 0 to 10, one more than tabs 0, 3 and 5.
                    For j = 0 To 10
                        DataGridView2.Rows(rowsCount - 1).Cells(j).Value = DataGridView2.Rows(ind).Cells(j).Value
                    Next

                End If
            Case 2
                rowsCount = DataGridView3.RowCount - 1
                ind = DataGridView3.CurrentRow.Index
                If (rowsCount > 1) Then
                    For j = 0 To 10
                        DataGridView3.Rows(rowsCount - 1).Cells(j).Value = DataGridView3.Rows(ind).Cells(j).Value
                    Next

                End If
            Case 3
                rowsCount = DataGridView4.RowCount - 1
                ind = DataGridView4.CurrentRow.Index
                If (rowsCount > 1) Then
                    For j = 0 To 9
                        DataGridView4.Rows(rowsCount - 1).Cells(j).Value = DataGridView4.Rows(ind).Cells(j).Value
                    Next

                End If
            Case 4
                rowsCount = DataGridView5.RowCount - 1
                ind = DataGridView5.CurrentRow.Index
                If (rowsCount > 1) Then
                    For j = 0 To 10
                        DataGridView5.Rows(rowsCount - 1).Cells(j).Value = DataGridView5.Rows(ind).Cells(j).Value
                    Next

                End If
            Case 5
                rowsCount = DataGridView6.RowCount - 1
                ind = DataGridView6.CurrentRow.Index
                If (rowsCount > 1) Then
                    For j = 0 To 9
                        DataGridView6.Rows(rowsCount - 1).Cells(j).Value = DataGridView6.Rows(ind).Cells(j).Value
                    Next

                End If
            Case 6
                rowsCount = DataGridView7.RowCount - 1
                ind = DataGridView7.CurrentRow.Index
                If (rowsCount > 1) Then
                    For j = 0 To 10
                        DataGridView7.Rows(rowsCount - 1).Cells(j).Value = DataGridView7.Rows(ind).Cells(j).Value
                    Next

                End If
            Case 7
                rowsCount = DataGridView8.RowCount - 1
                ind = DataGridView8.CurrentRow.Index
                If (rowsCount > 1) Then
                    For j = 0 To 10
                        DataGridView8.Rows(rowsCount - 1).Cells(j).Value = DataGridView8.Rows(ind).Cells(j).Value
                    Next

                End If
        End Select
    End Sub


    ''' <summary>
    ''' Builds the Camera_ZWO string from the chosen model, which SetCameraModel also uses whenever
    ''' tab 6 is selected.
    ''' </summary>
    Private Sub ComboBoxZWO_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxZWO.SelectedIndexChanged
        Camera_ZWO = "Camera Model=" & ComboBoxZWO.SelectedItem & ", Sequence Type=QSI Version 1,"
        ' Sets CameraModel at once, so the new choice takes effect without switching tabs again.
        CameraModel = Camera_ZWO
    End Sub
End Class
