Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies

''' <summary>
''' Mono's WebBrowser has no engine here, so the pages it is asked to open are kept: the control's
''' engine host is wrapped, its Navigation.Go(page) is recorded, and every other call goes on to
''' the real host.
''' </summary>
Public Class BrowserSpy
    Inherits RealProxy

    Public Shared Pages As New List(Of String)
    Private ReadOnly host As Object

    Private Sub New(ByVal type As Type, ByVal host As Object)
        MyBase.New(type)
        Me.host = host
    End Sub

    Shared Sub Watch(ByVal ParamArray browsers() As WebBrowser)
        Dim field As FieldInfo = GetType(WebBrowserBase).GetField("webHost", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each browser As WebBrowser In browsers
            field.SetValue(browser, New BrowserSpy(field.FieldType, field.GetValue(browser)).GetTransparentProxy())
        Next
    End Sub

    ''' <summary>The page last asked for, beside the program, after checking that it exists.</summary>
    Shared Function LastPage() As String
        Dim page As String = Pages.Last().Replace("\", "/")
        Check(File.Exists(page), "the page exists: " & page)
        Return page.Substring(Application.StartupPath.Length)
    End Function

    Public Overrides Function Invoke(ByVal message As IMessage) As IMessage
        Dim c As IMethodCallMessage = CType(message, IMethodCallMessage)
        Dim result As Object = Nothing
        If c.MethodName = "get_Navigation" Then
            result = New BrowserSpy(CType(c.MethodBase, MethodInfo).ReturnType, Nothing).GetTransparentProxy()
        ElseIf c.MethodName = "Go" Then
            Pages.Add(CStr(c.Args(0)))
        Else
            result = c.MethodBase.Invoke(host, c.Args)
        End If
        Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
    End Function
End Class
