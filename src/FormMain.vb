' A Windows Forms window whose designer-generated half declares grids, grid columns, tab pages,
' buttons, labels and a combo box as WithEvents fields, so event handlers can attach to them by
' Handles clauses. The constructor calls InitializeComponent before anything else, and Dispose
' releases the designer's component container before the base form cleans up. The rest of the
' class holds per-instance state: two identification strings, a directory and file spec, a loading
' flag, the selected camera index and model, public view dimensions, and a set of camera identity
' strings in a Key=Value, Key=Value, layout.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields are visible across the assembly, and assigning a new control to one
    ''' of them moves any Handles-clause subscriptions to that new control. Until
    ''' InitializeComponent assigns them, each of these fields is Nothing.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn11 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn12 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonAddRowFill As System.Windows.Forms.Button
    Friend WithEvents ButtonFillTotal As System.Windows.Forms.Button
    Friend WithEvents ButtonFillExposure As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn13 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn14 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn15 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn16 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelElapsedTime As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBoxZWO As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView8 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn5 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn6 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn20 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn21 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn22 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gain As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn17 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn18 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn19 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' InitializeComponent has to run first so that the control fields are populated before any
    ''' other code touches them. Field initializers such as FormLoading run before this line, so
    ''' they already hold their starting values while the controls are being built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' must not be touched then. The Nothing check covers a form that never created a
            ' component container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' These are plain per-instance strings. Nothing in the shown code changes them after
    ''' construction.
    ''' </summary>
    Private Version As String = "V2.19"
    Private Vdate As String = "19-Nov-2021"

    ''' <summary>
    ''' Both strings start out non-Nothing, so string methods called on them before a path is chosen
    ''' will not throw a null reference error.
    ''' </summary>
    Dim ImagesPlus_FileSpec As String = ""
    Dim ImagesPlus_Dir As String = ""
    ''' <summary>
    ''' FormLoading is already True while InitializeComponent runs, because field initializers
    ''' execute before the constructor body. Any handler fired during control setup can therefore
    ''' test it and tell that setup is still under way.
    ''' </summary>
    Dim FormLoading As Boolean = True
    ''' <summary>
    ''' Camera starts at index 0 and CameraModel starts empty until code elsewhere assigns a
    ''' selection.
    ''' </summary>
    Private Camera As Integer = 0
    Private CameraModel As String = ""

    ''' <summary>
    ''' ViewH and ViewW are public and default to 0 until they are assigned, so any caller that
    ''' divides by them must check for zero first.
    ''' </summary>
    Public ViewH As Integer
    Public ViewW As Integer

    ''' <summary>
    ''' Each camera string is a comma-separated list of Key=Value pairs that ends with a trailing
    ''' comma. For example, splitting one of them on commas yields a Camera Model pair, a Sequence
    ''' Type pair and a final empty entry.
    ''' </summary>
    Private Camera_Canon_XS As String = "Camera Model=CANON EOS DIGITAL REBEL XS, Sequence Type=Preset Speed Version 3,"
    Private Camera_Atik As String = "Camera Model=HS, Sequence Type=QSI Version 1,"


    Private Camera_StarShoot As String = "Camera Model=ASCOM Driver for Orion StarShoot II and Pro, Sequence Type=QSI Version 1,"
    Private Camera_StarLight_Xpress_M25C As String = "Camera Model=M25C, Sequence Type=QSI Version 1,"
    Private Camera_Canon_T3i As String = "Camera Model=CANON EOS REBEL T3I, Sequence Type=Preset Speed Version 3,"
    Private Camera_Canon_60Da As String = "Camera Model=CANON EOS 60D, Sequence Type=Preset Speed Version 3,"
    ''' <summary>
    ''' All of these identity strings share the same two keys in the same order; only the values
    ''' differ.
    ''' </summary>
    Private Camera_ZWO As String = "Camera Model=ZWO ASI120xx, Sequence Type=QSI Version 1,"
    Private Camera_ST2000XCM As String = "Camera Model=SBIG ST2000XCM, Sequence Type=QSI Version 1,"
    ''' <summary>
    ''' Cmd starts as an empty string, so it is never Nothing before first use.
    ''' </summary>
    Private Cmd As String = ""
End Class
