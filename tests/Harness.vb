Imports System.Reflection

''' <summary>Marks a test: a public Sub of a public class, run in the order it is written.</summary>
<AttributeUsage(AttributeTargets.Method)>
Public Class TestAttribute
    Inherits Attribute
End Class

''' <summary>
''' Runs every test on this one UI thread, as the program runs, and closes with "N passed, N
''' failed". Dialog boxes the code opens (MsgBox, InputBox, ShowDialog) are answered by Dialogs.
''' </summary>
Public Module Harness

    <STAThread()>
    Function Main(ByVal args() As String) As Integer
        Dim passed, failed As Integer
        Dialogs.Start()
        For Each t As Type In GetType(Harness).Assembly.GetTypes().OrderBy(Function(x) x.Name)
            For Each m As MethodInfo In t.GetMethods().Where(Function(x) x.GetCustomAttributes(GetType(TestAttribute), False).Any())
                Dialogs.Seen.Clear()
                Try
                    m.Invoke(Activator.CreateInstance(t), Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    Sub Check(ByVal condition As Boolean, ByVal what As String)
        If Not condition Then Throw New Exception("expected: " & what)
    End Sub

    Sub Equal(ByVal expected As Object, ByVal actual As Object)
        If Not Object.Equals(expected, actual) Then Throw New Exception("expected <" & CStr(expected) & "> but was <" & CStr(actual) & ">")
    End Sub

    ''' <summary>Lets the message loop run for a while, so timers tick and windows update.</summary>
    Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module

''' <summary>
''' Answers the modal dialogs the code under test opens, each with the next queued answer: text
''' typed into its text box, then a click on the button of that caption. With none queued it is
''' cancelled. Its message is kept in Seen.
''' </summary>
Public Module Dialogs
    Public Seen As New List(Of String)
    Private answers As New Queue(Of String())
    Private WithEvents poll As New Timer With {.Interval = 100}

    Sub Start()
        poll.Start()
    End Sub

    Sub Answer(ByVal button As String, Optional ByVal typed As String = Nothing)
        answers.Enqueue(New String() {button, typed})
    End Sub

    Private Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    Private Sub poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles poll.Tick
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Exit Sub
        Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Seen.Add(If(message IsNot Nothing, CStr(message.GetValue(dialog)), dialog.Text))
        Dim reply() As String = If(answers.Count > 0, answers.Dequeue(), New String() {"Cancel", Nothing})
        If reply(1) IsNot Nothing Then All(dialog).OfType(Of TextBox)().First().Text = reply(1)
        Dim button As Button = All(dialog).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = reply(0))
        If button IsNot Nothing Then button.PerformClick() Else dialog.DialogResult = DialogResult.Cancel
    End Sub
End Module

''' <summary>The program's own forms, opened and driven as a user drives them.</summary>
Public Module Program

    ''' <summary>A new main window, as the next start opens it, on the Explore Quran tab.</summary>
    Function OpenMain() As QuranExplorer.frmMain
        Global.QuranExplorer.My.MyProject.Forms.frmMain = Nothing
        Dim main As QuranExplorer.frmMain = Global.QuranExplorer.My.MyProject.Forms.frmMain
        main.Show()
        main.tbMain.SelectedTab = main.TabPage4
        Return main
    End Function

    ''' <summary>Types into the Explore box and presses Go!.</summary>
    Sub Go(ByVal main As QuranExplorer.frmMain, ByVal text As String)
        main.txtSuraBox.Text = text
        main.btnGo.PerformClick()
    End Sub

    ''' <summary>The hits listed under the "Search" node.</summary>
    Function Hits(ByVal main As QuranExplorer.frmMain) As String
        Return String.Join(" ", main.sideview.Nodes("Search").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its On... method.</summary>
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Points at the given text in a box and gives back the tooltip it shows.</summary>
    Function Hover(ByVal main As QuranExplorer.frmMain, ByVal box As RichTextBox, ByVal text As String) As String
        Dim p As Point = box.GetPositionFromCharIndex(box.Text.IndexOf(text) + 1)
        Raise(box, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X + 1, p.Y + 2, 0))
        Return main.ToolTip1.GetToolTip(box)
    End Function
End Module
