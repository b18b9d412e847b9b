' Restores the main form's state from user settings on load: window size, view size, directory and
' combo selections. It then seeds each camera tab's exposure grid with one default row, selects
' the saved camera tab and sets its model, and clears FormLoading only after that setup. Any
' exposure file passed on the command line is opened last. The View button runs the update routine
' that matches the current camera index, then shows the view form.
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LabelVersion.Text = Version & "   " & Vdate
        ' The upgrade runs before any setting is read below, so the sizes and selections restored
        ' next come from the upgraded store.
        If My.Settings.NeedUpgrade = True Then
            My.Settings.Upgrade()
        End If

        Dim mHeight As Integer
        Dim mWidth As Integer
        Dim c As Integer
        Dim s As String

        mHeight = My.Settings.MainHeight
        mWidth = My.Settings.MainWidth

        ' A stored size of zero or less counts as unset and leaves the form's designed size in
        ' place.
        If mHeight > 0 Then
            Me.Height = mHeight
        End If

        If mWidth > 0 Then
            Me.Width = mWidth
        End If

        ViewH = My.Settings.ViewHeight
        ViewW = My.Settings.ViewWidth

        OpenFileDialog1.ReadOnlyChecked = True
        OpenFileDialog1.Filter = "ImagesPlus Exposure files (*.txt)|*.txt|All files (*.*)|*.*"
        ImagesPlus_Dir = My.Settings.ImagesPlus
        ComboBoxType.SelectedIndex = 0
        ComboBoxExp.SelectedIndex = My.Settings.SetExp
        ComboBoxZWO.SelectedIndex = My.Settings.ZWO
        StatusLabel1.Text = ""

        ' Default values fill cells in column order, so the count and order must follow this
        ' grid's columns. Canon rows have 10 values and filter-wheel rows have 11.
        Dim Canon_Row As String() = New String() {"0", "5", "", "", "800", "", "Light", "", "Raw", ""}
        DataGridView6.Rows.Add(Canon_Row)
        ' Places the current cell on column 2, the first blank cell after the two leading default
        ' values.
        DataGridView6.CurrentCell = DataGridView6(2, 0)

        Canon_Row = New String() {"0", "5", "", "", "800", "", "Light", "", "Raw", ""}
        DataGridView4.Rows.Add(Canon_Row)
        DataGridView4.CurrentCell = DataGridView4(2, 0)

        Canon_Row = New String() {"0", "5", "", "", "800", "", "Light", "", "Raw", ""}
        DataGridView1.Rows.Add(Canon_Row)
        DataGridView1.CurrentCell = DataGridView1(2, 0)

        Dim Cfw_Row As String() = New String() {"0", "0", "", "", "", "", "Light", "", "1 x 1", "Full", ""}
        DataGridView2.Rows.Add(Cfw_Row)
        DataGridView2.CurrentCell = DataGridView2(2, 0)

        Cfw_Row = New String() {"0", "0", "", "", "", "", "Light", "", " 1 x 1 ", "Full", ""}
        DataGridView3.Rows.Add(Cfw_Row)
        DataGridView3.CurrentCell = DataGridView3(2, 0)

        Cfw_Row = New String() {"0", "0", "", "", "", "", "Light", "", " 1 x 1 ", "Full", ""}
        DataGridView5.Rows.Add(Cfw_Row)
        DataGridView5.CurrentCell = DataGridView5(2, 0)

        Cfw_Row = New String() {"0", "0", "", "", "270", "", "Light", "", " 1 x 1 ", "Full", ""}
        DataGridView7.Rows.Add(Cfw_Row)
        DataGridView7.CurrentCell = DataGridView7(2, 0)
        Dim gn As DataGridViewComboBoxColumn = DataGridView7.Columns.Item("Gain")
        ' Fills the Gain dropdown with the strings "0" through "510", 511 entries, so the "270"
        ' default seeded in this grid's row is one of the listed choices.
        For c = 0 To 510
            s = c
            gn.Items.Add(s)
        Next

        Cfw_Row = New String() {"0", "0", "", "", "", "", "Light", "", " 1 x 1 ", "Full", ""}
        DataGridView8.Rows.Add(Cfw_Row)
        DataGridView8.CurrentCell = DataGridView8(2, 0)

        Camera = My.Settings.Camera
        TabControl1.SelectedIndex = Camera
        SetCameraModel(Camera)

        FormLoading = False

        ' a file has been passed on startup

        Cmd = Command()
        If Cmd <> "" Then
            ' A quoted argument loses its first and last characters. For example, "x.txt" with its
            ' quotes has length 7, so Mid(Cmd, 2, 5) gives x.txt.
            If Mid(Cmd, 1, 1) = Chr(34) Then
                Cmd = Mid(Cmd, 2, Len(Cmd) - 2)
            End If
            ReadExpFile(Cmd)
        End If

    End Sub

    Private Sub ButtonView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonView.Click

        ' Camera matches the tab selected at load. Any value outside 0 to 7 skips every update but
        ' still shows FormView.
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

        FormView.Show()

    End Sub
End Class
