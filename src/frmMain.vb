' Declares the state of a Windows Forms main window: designer-managed controls for settings, tool
' tabs, search and display, plus private fields for two ADODB connection and recordset pairs,
' search and highlight text, margins and several late-bound Object values. Control fields start as
' Nothing, so the constructor calls InitializeComponent before any other work. Field initializers
' run as each instance is built, so every form gets its own unopened connections, recordsets,
' RichTextBox and ListBox. Dispose releases the components container first and then the base form.
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Can stay Nothing, which is why Dispose checks it before calling Dispose on it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls, and assigning a new
    ''' object to a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QEIL As System.Windows.Forms.ImageList
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSApply As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Subtitle1Line As System.Windows.Forms.CheckBox
    Friend WithEvents ToggleFN As System.Windows.Forms.CheckBox
    Friend WithEvents txtIntraBLines As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtInterBLines As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfVerses As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbHColor As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNotesSize As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFNSize As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtVerseSize As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbFontName As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSearchArea As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents imgColor As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents dlgColor As System.Windows.Forms.ColorDialog
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents tbTools As System.Windows.Forms.TabControl
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbConcordance As System.Windows.Forms.ComboBox
    Friend WithEvents wbConcord As System.Windows.Forms.WebBrowser
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lstNumDiv As System.Windows.Forms.ListBox
    Friend WithEvents rtfNum As System.Windows.Forms.RichTextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnClearNumDiv As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents rtfRes2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtfRes1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnVoice As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents cmbSearchArea2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblSearchIn As System.Windows.Forms.Label

    Private last_selected_node As String
    Private VerseString As String
    Private case_Value As Integer
    Private rtf_loc As Integer
    Private temp_rtf As String
    Private sura_num As Integer
    Private verse_num As Integer
    ''' <summary>
    ''' Creating a connection does not open it. Each form instance gets its own unopened connection
    ''' and empty recordset.
    ''' </summary>
    Private dbh As ADODB.Connection = New ADODB.Connection()
    Private recset As ADODB.Recordset = New ADODB.Recordset()
    ''' <summary>
    ''' Object-typed fields like this are late-bound, so member calls on them are resolved only at
    ''' run time and fail there rather than at compile time.
    ''' </summary>
    Private whole_words_str As Object
    Private search_Words As Array
    ''' <summary>
    ''' In VB an array size is its upper bound, so this declares one element at index 0, initially
    ''' Nothing.
    ''' </summary>
    Private highlight_words(0) As String
    Private query_str As Object
    Private nw As frmNewWin
    Private temp_tree As TreeNode
    Private search_count As String
    Private workerThread As Thread
    Private tmpRTF As RichTextBox = New RichTextBox()
    Private rich_display As Boolean
    Private proclamation_page As Integer
    Private random_num As Integer
    Private tbl As String
    ''' <summary>
    ''' Both start at 0 for every new form.
    ''' </summary>
    Private start As Integer = 0
    Private indexOfSearchText As Integer = 0
    Private lbl_cnt As String
    Private lbl_sum As String
    ''' <summary>
    ''' Upper bound 1 gives two Char slots at indexes 0 and 1, and both start as the null character
    ''' until assigned.
    ''' </summary>
    Private s_acSeparators(1) As Char
    Private sTip As String
    Private psTip As String
    Private ConStr As String
    ''' <summary>
    ''' This connection and recordset are separate objects from dbh and recset, so opening or
    ''' closing one pair leaves the other untouched.
    ''' </summary>
    Private sqlCon As ADODB.Connection = New ADODB.Connection()
    Private sqlStr As String
    Private sqlRecset As ADODB.Recordset = New ADODB.Recordset()
    Private AppSearchText As String
    ''' <summary>
    ''' Built in code and not placed by these declarations into any container on the form.
    ''' </summary>
    Private LstQWords As ListBox = New ListBox()
    Private SearchStr As String
    Private exit_conf As Object
    Private response As Object
    Private read_option As Object
    Private voice_enable As Object
    ''' <summary>
    ''' Typed as Object, so any calls made through it are bound only at run time.
    ''' </summary>
    Private SAPI As Object
    Private speaktext As String
    ''' <summary>
    ''' Long is a 64-bit integer in VB.NET, and all three margin fields start at 0.
    ''' </summary>
    Private vmargin As Long
    Private lmargin As Long
    Private setlmargin As Long
    Private tmpSrchString As String

    ''' <summary>
    ''' Every control field is used only after InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Marks the method so the debugger steps over it by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the components container
        ' throws.
        Try
            ' When disposing is False, the components container is left alone and only the base
            ' class runs. AndAlso short-circuits, so a Nothing container is never dereferenced.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
