Imports System.Configuration
Imports System.Reflection

''' <summary>
''' Drives the real FormMain as a user does: controls found by Name, buttons clicked, cells set
''' and read, file dialogs answered.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' Shows My.Forms.FormMain, the instance that My.Application starts and that FormView reads
    ''' and writes its size through.
    ''' </summary>
    Function StartForm() As FormMain
        Dim forms As Object = GetType(FormMain).Assembly.GetType("ImagesPlusExposures.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim f As FormMain = forms.FormMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Settings() As ApplicationSettingsBase
        Return DirectCast(GetType(FormMain).Assembly.GetType("ImagesPlusExposures.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
    End Function

    Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    Sub Click(ByVal f As Form, ByVal name As String)
        Find(Of Button)(f, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Selects the tab of a camera number and returns its grid.</summary>
    Function Grid(ByVal f As Form, ByVal camera As Integer) As DataGridView
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = camera
        Application.DoEvents()
        Return Find(Of DataGridView)(f, "DataGridView" & (camera + 1))
    End Function

    Function Row(ByVal g As DataGridView, ByVal index As Integer) As String()
        Dim values(g.ColumnCount - 1) As String
        For c = 0 To g.ColumnCount - 1
            values(c) = CStr(g.Rows(index).Cells(c).Value)
        Next
        Return values
    End Function

    Sub SetRow(ByVal g As DataGridView, ByVal index As Integer, ByVal ParamArray values() As String)
        For c = 0 To values.Length - 1
            g.Rows(index).Cells(c).Value = values(c)
        Next
    End Sub

    Function Status(ByVal f As Form) As String
        Return Find(Of StatusStrip)(f, "StatusStrip1").Items("StatusLabel1").Text
    End Function

    ''' <summary>The text box of the open view window.</summary>
    Function ViewText() As String
        Return Find(Of TextBox)(Application.OpenForms("FormView"), "TextBox1").Text
    End Function

    ''' <summary>
    ''' Clicks a button and answers the file dialog that it opens as a user does: types fileName in
    ''' the dialog's name box and clicks its Open or Save button. Returns the name that the box
    ''' held first, or Nothing when no dialog opened.
    ''' </summary>
    Function ClickAndAnswerFileDialog(ByVal f As Form, ByVal button As String, ByVal fileName As String) As String
        Dim suggested As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal)
                               If d Is Nothing Then Return
                               t.Stop()
                               Dim box = d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                               suggested = box.Text
                               box.Text = fileName
                               DirectCast(d.AcceptButton, Button).PerformClick()
                           End Sub
        t.Start()
        Click(f, button)
        t.Dispose()
        Return suggested
    End Function

End Module
