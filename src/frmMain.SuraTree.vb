#Region "frmMain Form Information"
' Project Name: QuranExplorer
' Form Name: frmMain
' Purpose:
'	This form was created to serve as the
'	Main form of the Program.
Imports System.Drawing.Printing
#End Region
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"
#End Region
#Region "Designer Components"
#End Region
#Region "Set Node Events"
    Private Sub sideview_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles sideview.AfterCheck
        HandleChildNodeCheckedState(e.Node)
    End Sub

    ''' <summary>
    ''' Ticking or clearing a node does the same to its children; each child's AfterCheck passes
    ''' it on to its own children.
    ''' </summary>
    Private Sub HandleChildNodeCheckedState(ByVal treeNode As TreeNode)
        For Each node As TreeNode In treeNode.Nodes
            node.Checked = treeNode.Checked
        Next
    End Sub
#End Region
#Region "Main events for all operations"
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        establishConnection()
        ' A node "Sura N" for each sura, holding a node "N:V" for each verse; key and text are the
        ' same, as go_click looks them up by key.
        Dim sura As String
        recset.Open("Select sura, verse from AEVQ order by sura, verse", dbh)
        While Not recset.EOF
            sura = "Sura " & recset.Fields("sura").Value
            If sideview.Nodes(sura) Is Nothing Then sideview.Nodes.Add(sura, sura)
            sideview.Nodes(sura).Nodes.Add(recset.Fields("sura").Value & ":" & recset.Fields("verse").Value, recset.Fields("sura").Value & ":" & recset.Fields("verse").Value)
            recset.MoveNext()
        End While
        recset.Close()
        sideview.Nodes.Add("Search", "Search")
        LoadSettings()
        FillSearchResult()
        AdvFillSearchResult()
        initVoice()
        AddGenericEventHandler()
        ListDir(Application.StartupPath & "\Files\Numbers", "*.txt")
        ShowProclamation()
        ' Opens on the bookmarked verse, else on Sura 1, as the tree would select it when it first
        ' takes the focus.
        Dim bookmark As String = GetSetting(Application.ProductName, "Settings", "Bookmark", "")
        sideview.SelectedNode = If(bookmark = "", sideview.Nodes("Sura 1"), sideview.Nodes("Sura " & Val(bookmark)).Nodes(bookmark))
    End Sub

    ''' <summary>
    ''' The hidden splash screen is the application's main form, so closing it ends the program.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        SplashScreen.Close()
    End Sub

    Private Sub sideview_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles sideview.AfterSelect
        On Error GoTo err_gen
        ' Any node not starting with "Sura" or "Search" is read as "sura:verse" text; "Search"
        ' nodes skip both branches and only reach the speech call.
        If Mid(sideview.SelectedNode.Text, 1, 4) <> "Sura" And Mid(sideview.SelectedNode.Text, 1, 6) <> "Search" Then
            ' Mid keeps the text up to and including the colon, and Val stops at the colon, so
            ' "2:255" gives 2.
            sura_num = Val(Mid(sideview.SelectedNode.Text, 1, InStr(sideview.SelectedNode.Text, ":")))
            verse_num = Val(Mid(sideview.SelectedNode.Text, InStr(sideview.SelectedNode.Text, ":") + 1))
            RTFbox.Rtf = "" ' I want to empty out the textbox
            'Here I m trying to clear the previously selected Text
            'I dont know why this logic works though.
            RTFbox.SelectionBackColor = Color.Yellow
            RTFbox.SelectionBackColor = Color.White
            vmargin = Val(Me.txtNoOfVerses.Text)
            lmargin = Val(Me.txtInterBLines.Text)
            ' This fetches verse_num through verse_num + vmargin - 1, so verse 5 with 3 verses
            ' gives 5 to 7; a count of 0 gives no rows.
            recset.Open("Select sura, verse, Words, count, sum from AEVQ where Sura=" & sura_num & " and verse between " & verse_num & " and " & (verse_num + vmargin - 1), dbh)
            While Not recset.EOF
                temp_rtf = Replace(recset.Fields("Words").Value, "Times New Roman", cmbFontName.Text) 'To replace the font written in Arabic Unicode by my font.
                ' RTF \fs values are in half-points, so a size of 12 becomes \fs24.
                temp_rtf = Replace(temp_rtf, "\fs24", "\fs" & Val(Me.txtVerseSize.Text) * 2)
                temp_rtf = Replace(temp_rtf, "\fs21", "\fs" & Val(Me.txtVerseSize.Text) * 2)
                temp_rtf = Replace(temp_rtf, "\fs17", "\fs" & Val(Me.txtFNSize.Text) * 2)
                temp_rtf = Replace(temp_rtf, "\fs20", "\fs" & Val(Me.txtFNSize.Text) * 2)
                ' Each row is inserted at the caret, so the verses are appended in row order after
                ' the box is emptied.
                RTFbox.SelectedRtf = temp_rtf
                ' Only the last row's values are kept, so the labels show the cumulative figures
                ' of the last verse read.
                lbl_cnt = recset.Fields("count").Value
                lbl_sum = recset.Fields("sum").Value
                setlmargin = lmargin
                ' A spacing of 1 or less adds no line breaks; 3 adds two.
                While setlmargin > 1
                    RTFbox.SelectedText = vbCrLf
                    setlmargin = setlmargin - 1
                End While
                recset.MoveNext()
            End While
            Me.lbloccurs.Text = "Cumulative Frequency of the word GOD=" & lbl_cnt
            Me.lblsum.Text = "Cumulative sum of verses where the word GOD occurs=" & lbl_sum
            ' Closing lets the same recordset be opened again on the next selection.
            recset.Close()
            If highlight_words(0) <> Nothing Then
                Call SearchHighlight()
            End If
            ' This moves the caret back to the top after the insertions and highlighting.
            RTFbox.SelectionStart = 0
        ElseIf Mid(sideview.SelectedNode.Text, 1, 4) = "Sura" Then
            ' The sura number starts at position 6, so "Sura 12" gives 12.
            sura_num = Val(Mid(sideview.SelectedNode.Text, 6))
            RTFbox.Rtf = "" ' I want to empty out the textbox
            vmargin = Val(Me.txtNoOfVerses.Text)
            lmargin = Val(Me.txtInterBLines.Text)
            recset.Open("Select sura, verse, Words, count, sum from AEVQ where Sura=" & sura_num & " order by verse", dbh, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            While Not recset.EOF
                temp_rtf = Replace(recset.Fields("Words").Value, "Times New Roman", cmbFontName.Text) 'To replace the font written in Arabic Unicode by my font.
                temp_rtf = Replace(temp_rtf, "\fs24", "\fs" & Val(Me.txtVerseSize.Text) * 2)
                temp_rtf = Replace(temp_rtf, "\fs21", "\fs" & Val(Me.txtVerseSize.Text) * 2)
                temp_rtf = Replace(temp_rtf, "\fs17", "\fs" & Val(Me.txtFNSize.Text) * 2)
                temp_rtf = Replace(temp_rtf, "\fs20", "\fs" & Val(Me.txtFNSize.Text) * 2)
                RTFbox.SelectedRtf = temp_rtf
                lbl_cnt = recset.Fields("count").Value
                lbl_sum = recset.Fields("sum").Value
                setlmargin = lmargin
                While setlmargin > 1
                    RTFbox.SelectedText = vbCrLf
                    setlmargin = setlmargin - 1
                End While
                recset.MoveNext()
            End While
            recset.Close()
            Me.lbloccurs.Text = "Cumulative Frequency of the word GOD=" & lbl_cnt
            Me.lblsum.Text = "Cumulative sum of verses where the word GOD occurs=" & lbl_sum
            If highlight_words(0) <> Nothing Then
                Call SearchHighlight()
            End If
            RTFbox.SelectionStart = 0
        End If
        RTFspeak()
        Exit Sub
err_gen:
        ' Any error lands here and skips the speech call. The recordset is closed so that the next
        ' selection can open it again.
        If recset.State = ADODB.ObjectStateEnum.adStateOpen Then recset.Close()
        MsgBox(Err.Description.ToString)
    End Sub
#End Region
#Region " Common Search and Sura Handler "
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        Me.lbl_warning.Visible = True
        Call go_click()
        Me.lbl_warning.Visible = False
        RTFspeak()
    End Sub
#End Region
End Class
