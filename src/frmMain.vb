Imports System.IO
Imports System.Data.OleDb
''' <summary>
''' Main window of a course-outline workbook backed by an OLE DB database. The tree is filled from
''' the database, and selecting a node loads that record's task page, score, note and resource list
''' into the right-hand panes. Tree edits (add, drag, rename, delete) set the shared g_bState_*
''' flags, and SetUIState turns those flags into menu and toolbar enablement. Saving is split:
''' MenuSave hands the tree to CTree, while SaveContent writes the current record's fields. Label1
''' holds the current record uid, lblRid the selected resource id and rtfTemp the note RTF. Load
''' must run loadDatabase, which builds the tree and then shows record "1", before anything else can
''' work.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Shared handle to this form's tree, assigned in Load so code that only sees the shared field
    ''' (MenuSave) can reach it.
    ''' </summary>
    Public Shared g_oTv As TreeView
    ''' <summary>
    ''' Set by drag, rename and delete, cleared by a reload or a tree save; SetUIState uses it to
    ''' enable toolbar item 1.
    ''' </summary>
    Public Shared g_bState_NodesDirty As Boolean
    ''' <summary>
    ''' Recomputed from GetNodeCount(True) after a reload and after a delete.
    ''' </summary>
    Public Shared g_bState_NodesPresent As Boolean
    Public Shared g_bState_NodeSelected As Boolean
    ''' <summary>
    ''' True after the add dialog reports success; while set, AfterSelect skips ShowRecord and
    ''' ShowRecord refuses to run, until a save or reload clears it.
    ''' </summary>
    Public Shared g_bState_NodeAdd As Boolean
    Public flag As Boolean = False
    ''' <summary>
    ''' Note RTF of the current record: ShowRecord fills it, the note dialog replaces it, and
    ''' SaveContent writes it as the query parameter.
    ''' </summary>
    Public rtfTemp As String
    Private CTree As New CTreeView
    ''' <summary>
    ''' Parent id of the last record shown; stays -1 until a record row has been read.
    ''' </summary>
    Private pnode As Integer = -1
    Private m_bFormIsActivated As Boolean
    ''' <summary>
    ''' Node captured in ItemDrag, so DragDrop can validate the drop and find the node's old parent.
    ''' </summary>
    Private m_tnSource As TreeNode

    ''' <summary>
    ''' Runs on every activation, so editing controls, label editing, context menus and browser
    ''' shortcuts are hidden again whenever the form regains focus, whatever earlier code showed.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TableLayoutPanel13.Visible = False
        TableLayoutPanel14.Visible = False
        ContextMenu1.Enabled = False
        oTv.LabelEdit = False
        ListRes.Visible = False
        ToolB.Visible = False
        oTv.ContextMenuStrip = Nothing
        btnRes.Visible = False
        txtTaskUrl.Visible = False
        txtRes.Visible = False
        txtLink.Visible = False
        txtImg.Visible = False
        lblRid.Visible = False
        btnStati.Visible = False
        txtScore.Enabled = False
        btnBrw.Visible = False
        btnNew.Visible = False
        btnDel.Visible = False
        lblRes.Visible = False
        WebTask.IsWebBrowserContextMenuEnabled = False
        WebTask.WebBrowserShortcutsEnabled = False
        WBLink.WebBrowserShortcutsEnabled = False
        WBLink.IsWebBrowserContextMenuEnabled = False
    End Sub

    ''' <summary>
    ''' Closing the main form ends the whole application; End stops the process at once, even if
    ''' other forms are open.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' g_oTv is set before any loading so tree code can use it. If no database path is configured,
    ''' or the configured file no longer exists, only a message is shown and the tree stays empty.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(New Uri("http://www.galvodex.example/selfnav.html"))
        g_oTv = oTv
        ToolTip1.SetToolTip(oTv, "内容目录")
        oTv.ShowNodeToolTips = True
        g_oTv.ShowNodeToolTips = True
        If g_sDbLocation <> "" Then
            If System.IO.File.Exists(g_sDbLocation) Then
                loadDatabase(g_sDbLocation)
            Else
                Dim d As New frmDemo("实训项目库文件已经不存在或移动了位置，请重新设置。")
                d.ShowDialog()
            End If
        Else
            Dim d As New frmDemo("您是第一次使用本系统，还没有设置实训项目库文件，请使用【选择项目】按钮 来选择文件。")
            d.ShowDialog()

        End If

        Me.Icon = My.Resources.w2p_icon
        Me.Text = "【welberia】编程自学软件系列 2011 版——http://www.galvodex.example"

    End Sub

    ''' <summary>
    ''' Callers pass an empty condition, and CTree.PopulateTree receives it as is. A freshly loaded
    ''' tree matches the store, so the selection, dirty and add flags are all reset before the UI
    ''' state is applied.
    ''' </summary>
    Private Sub LoadTreeView(ByVal sCond As String)
        oTv.Nodes.Clear()
        CTree.PopulateTree(oTv, sCond)
        If oTv.GetNodeCount(True) > 0 Then
            g_bState_NodesPresent = True

        Else
            g_bState_NodesPresent = False

        End If
        g_bState_NodeSelected = False
        g_bState_NodesDirty = False
        g_bState_NodeAdd = False
        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
    End Sub

    ''' <summary>
    ''' Each node's Tag holds its record uid, which ShowRecord uses as SQL text. Toolbar item 1 is
    ''' enabled again at the end, regardless of the dirty flag SetUIState has just applied.
    ''' </summary>
    Private Sub oTv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles oTv.AfterSelect
        If Not e.Node Is Nothing Then
            g_bState_NodeSelected = True
        Else
            g_bState_NodeSelected = False
        End If
        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
        If g_bState_NodeAdd = False Then
            ShowRecord(oTv.SelectedNode.Tag)
        End If
        ToolStrip1.Items(1).Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the CourseX row whose uid equals iUID, which is concatenated straight into the SQL, so
    ''' it must be numeric text. Each row fills the task name, global g_ID, parent id, task page,
    ''' score, resource list and note, then resets the resource editor fields. Any error is shown in
    ''' a message box, and the reader is closed in Finally on every path.
    ''' </summary>
    Public Sub ShowRecord(ByVal iUID As String)
        Dim dr As OleDbDataReader = Nothing
        Try
            If g_bState_NodeAdd = True Then
                Dim d As New frmDemo("请先保存大纲内容！")
                d.ShowDialog()
                Return
            End If
            ' Notes and saving are offered only when the selection is a leaf (has no first child)
            ' or nothing is selected.
            If oTv.SelectedNode Is Nothing OrElse oTv.SelectedNode.FirstNode Is Nothing Then
                btnNote.Enabled = True
                btnSave.Enabled = True
            Else
                btnNote.Enabled = False
                btnSave.Enabled = False
            End If

            dr = CDataSvcs.GetReader("SELECT * FROM [CourseX] WHERE uid = " & iUID & ";")

            ' The link pane is reset to the local info page and the first tab is selected before
            ' the row is read, so they change even if the row is missing.
            WBLink.Navigate(New Uri(GetAppPath() & "info.mht"))
            FaTabStrip1.SelectedItem = FaTabStripItem1

            While dr.Read
                Label1.Text = dr("uid")
                g_ID = Label1.Text
                labTaskName.Text = dr("sName")
                ' A null iParentID makes Parse throw, so the rest of this row is skipped and the
                ' error message appears instead.
                pnode = Integer.Parse(dr("iParentID"))

                Dim sHtml As String
                ' A null task link falls back to the site root. A link that starts with the online
                ' html prefix is redirected to the data folder under the application path, so
                ' pages open from local files.
                sHtml = IIf(dr("mTaskResult") Is System.DBNull.Value, "http://www.galvodex.example/", dr("mTaskResult"))
                sHtml = sHtml.Replace("http://www.galvodex.example/html/online", GetAppPath() & "data")
                WebTask.Navigate(New Uri(sHtml))
                txtTaskUrl.Text = sHtml

                ' A null score displays as "0".
                txtScore.Text = IIf(dr("nScore") Is System.DBNull.Value, "0", dr("nScore"))
                fillListRes(Label1.Text)
                ' An empty note is replaced by a small RTF document (code page 936) holding
                ' placeholder text, so the note editor always receives valid RTF.
                rtfTemp = IIf(String.IsNullOrEmpty(dr("mTemp").ToString), "{\rtf1\ansicpg936 此处填写您的笔记 \b 目前无内容\b0.}", dr("mTemp").ToString)
                ' "0" in lblRid marks that no resource is selected; btnDel checks for it.
                lblRid.Text = "0"
                txtRes.Text = ""
                txtLink.Text = ""
                txtImg.Text = "0"

            End While

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
        Finally
            If Not dr Is Nothing Then dr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds ListRes for one record. Each item's Tag packs "rid|link|image": for example rid 7,
    ''' an empty link and a null image give "7|N|4", which ListRes_Click splits apart again. Empty
    ''' names get a placeholder, empty links become "N", and a null image becomes icon 4.
    ''' </summary>
    Private Sub fillListRes(ByVal uid As String)
        ListRes.LargeImageList = imgReslistview
        ListRes.View = View.LargeIcon
        ListRes.MultiSelect = False

        ListRes.Items.Clear()

        Dim dr As OleDbDataReader = Nothing
        Try

            dr = CDataSvcs.GetReader("select rid, sResourceName, sLink, nImage from [ResourceX] where uid = " & uid)
            While dr.Read

                Dim img As Integer
                Dim item As ListViewItem
                Dim s As String
                Dim ss As String
                s = IIf(String.IsNullOrEmpty(dr("sResourceName").ToString), "无", dr("sResourceName").ToString)
                ss = IIf(String.IsNullOrEmpty(dr("sLink").ToString), "N", dr("sLink").ToString)
                img = If(String.IsNullOrEmpty(dr("nImage").ToString), 4, CInt(dr("nImage")))
                ss = ss.Replace("http://www.galvodex.example/html/online", GetAppPath() & "data")

                ' The image index picks the icon from imgReslistview and also serves as the
                ' resource type; ListRes_Click treats 3 as Flash.
                item = ListRes.Items.Add(s, img)
                item.Tag = dr("rid").ToString & "|" & ss & "|" & img
            End While

            ' The first four resources feed four fixed panes in order: link page, lab page, point
            ' movie and demo movie. With fewer than four items, the indexing throws, the empty
            ' Catch swallows it, and the remaining panes keep their previous content.
            WBLink.Navigate(New Uri(Split(ListRes.Items(0).Tag.ToString(), "|")(1)))
            WebLab.Navigate(New Uri(Split(ListRes.Items(1).Tag.ToString(), "|")(1)))
            webPoint.Movie = Split(ListRes.Items(2).Tag.ToString(), "|")(1)
            webDemo.Movie = Split(ListRes.Items(3).Tag.ToString(), "|")(1)
            ' Both movies are stopped after loading, so they stay still until the play buttons are
            ' used.
            webPoint.Stop()
            webDemo.Stop()

        Catch ex As Exception

        Finally
            If Not dr Is Nothing Then dr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Only parses sl as a Uri, and any parse failure is swallowed.
    ''' </summary>
    Private Sub ShowSWF(ByVal myweb As WebBrowser, ByVal sl As String)
        Try
            Dim mymovie As Uri
            mymovie = New Uri(sl)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every drag entering the tree is shown as a move, whatever data it carries.
    ''' </summary>
    Public Sub oTv_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles oTv.DragEnter
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Finds the node under the drop point, then asks CTree.IsDropAllowed whether the source may go
    ''' under it. The message shown on refusal speaks of a repeated cycle. On success, a clone of
    ''' the dragged node is added under the target and the original is removed.
    ''' </summary>
    Public Sub oTv_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles oTv.DragDrop
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            Dim ptTlv As Point
            Dim tnTarget As TreeNode
            Dim tnSource As TreeNode
            Dim tnParentSource As TreeNode
            ptTlv = oTv.PointToClient(New Point(e.X, e.Y))
            tnTarget = oTv.GetNodeAt(ptTlv)
            If CTree.IsDropAllowed(m_tnSource, tnTarget) Then
                ' The old parent is read before Remove, which detaches the node and clears its
                ' Parent.
                tnParentSource = m_tnSource.Parent
                tnSource = e.Data.GetData("System.Windows.Forms.TreeNode")
                ' The clone is added before the source is removed, so the subtree is never missing
                ' from the tree.
                tnTarget.Nodes.Add(CType(tnSource.Clone, TreeNode))
                tnTarget.ExpandAll()
                tnSource.Remove()
                ' Set Node Images
                If tnParentSource.GetNodeCount(True) = 0 Then
                    With tnParentSource
                        .ImageIndex = g_myAppConsts.ImageIndexLeaf
                        .SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf
                    End With
                End If

                ' A target that is a root keeps its own icons; any other target is now a branch.
                If Not (tnTarget.Parent Is Nothing) Then
                    With tnTarget
                        .ImageIndex = g_myAppConsts.ImageIndexBranch
                        .SelectedImageIndex = g_myAppConsts.SelectedImageIndexBranch
                    End With
                End If


                ' The move exists only in the tree until a tree save, so the tree is marked dirty
                ' and the selection is cleared.
                g_bState_NodesDirty = True
                g_bState_NodeSelected = False
                SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                oTv.SelectedNode = Nothing
            Else
                MsgBox("无法进行拖放，出现重复循环处理，请选择其他大纲项", MsgBoxStyle.Exclamation, g_myAppConsts.MsgCaption)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the source before starting the drag, because DoDragDrop blocks until the drop has
    ''' finished.
    ''' </summary>
    Public Sub oTv_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles oTv.ItemDrag
        m_tnSource = CType(e.Item, TreeNode)
        Me.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Toolbar item 2 is always enabled, and item 1 (save) follows the dirty flag in both branches,
    ''' which overrides the unconditional enable below. With nodes present, expand and collapse are
    ''' on and add, delete and rename follow the selection. With no nodes, only add is offered, so a
    ''' first node can be created.
    ''' </summary>
    Public Sub SetUIState(ByVal bNodesPresent As Boolean, ByVal bNodeSelected As Boolean, ByVal bNodesDirty As Boolean)

        ToolStrip1.Items(2).Enabled = True

        ToolStrip1.Items(1).Enabled = True

        If bNodesPresent Then
            MenuCo.Enabled = True
            MenuEx.Enabled = True

            If bNodeSelected = True Then
                MenuAdd.Enabled = True
                MenuDelete.Enabled = True
                MenuRename.Enabled = True

            Else
                MenuAdd.Enabled = False
                MenuDelete.Enabled = False
                MenuRename.Enabled = False

            End If
            If bNodesDirty Then
                ToolStrip1.Items(1).Enabled = True
            Else
                ToolStrip1.Items(1).Enabled = False
            End If
        Else
            MenuAdd.Enabled = True
            MenuDelete.Enabled = False
            MenuCo.Enabled = False
            MenuEx.Enabled = False
            MenuRename.Enabled = False
            If bNodesDirty Then
                ToolStrip1.Items(1).Enabled = True
            Else
                ToolStrip1.Items(1).Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only enables toolbar item 1 when the dialog is confirmed.
    ''' </summary>
    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fl As New OpenFileDialog
        If fl.ShowDialog = Windows.Forms.DialogResult.OK Then
            ToolStrip1.Items(1).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' g_bOk is a shared flag read after the add dialog closes. NodeAdd is cleared first, then set
    ''' only when g_bOk is true, which blocks record display until the tree is saved.
    ''' </summary>
    Private Sub MenuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAdd.Click
        Dim nfra As New frmAddNode
        nfra.ShowDialog()
        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
        g_bState_NodeAdd = False
        If g_bOk Then
            g_bState_NodeAdd = True
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button. CTree.DeleteNode does the removal, then
    ''' presence is recomputed, because the deleted node may have been the last one.
    ''' </summary>
    Private Sub MenuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDelete.Click
        If Not oTv.SelectedNode Is Nothing Then
            With oTv.SelectedNode
                Dim iRet As Integer
                iRet = MsgBox("确定删除 " & .Text & " 类别吗？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, g_myAppConsts.MsgCaption)
                If iRet = vbYes Then
                    CTree.DeleteNode(oTv.SelectedNode)
                    g_bState_NodesDirty = True


                    If oTv.GetNodeCount(True) > 0 Then
                        g_bState_NodesPresent = True

                    Else
                        g_bState_NodesPresent = False

                    End If
                    g_bState_NodeSelected = False
                    SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                    oTv.SelectedNode = Nothing
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Changes only the node text, which is stored by the next tree save. A trimmed blank name is
    ''' rejected. A name longer than 50 characters can be truncated: a 60-character name keeps its
    ''' first 50 if the user answers Yes, and is left unchanged on No.
    ''' </summary>
    Private Sub MenuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRename.Click
        Dim sNewName As String
        Dim iRet As Integer
        Try

            If Not oTv.SelectedNode Is Nothing Then
                With oTv.SelectedNode
                    sNewName = InputBox("输入新名称：", "修改类别名称", .Text)
                    sNewName = Trim(sNewName)
                    If sNewName <> "" Then
                        If Len(sNewName) > 50 Then
                            iRet = MsgBox("类别名称过长" & vbCrLf & "不能超过250个字符！", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "修改类别名称")
                            If iRet = vbYes Then
                                sNewName = sNewName.Substring(0, 50)
                                .Text = sNewName
                                g_bState_NodesDirty = True
                                SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                            Else
                                MsgBox("无法更新类别名称。", MsgBoxStyle.Exclamation, "修改类别名称")
                            End If
                        Else


                            g_bState_NodesDirty = True
                            SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                            .Text = sNewName

                        End If


                    Else
                        MsgBox("类别名称不能为空白。", MsgBoxStyle.Exclamation, "修改类别名称")
                    End If

                End With
            Else
                MsgBox("必须首先选择一个类别。", MsgBoxStyle.Information, "修改类别名称")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "修改类别名称")
        End Try
    End Sub

    Private Sub MenuEx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEx.Click
        oTv.ExpandAll()
    End Sub

    Private Sub MenuCo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCo.Click
        oTv.CollapseAll()
    End Sub

    Private Sub MenuReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuReload.Click
        LoadTreeView("")
    End Sub

    ''' <summary>
    ''' Walks from the selected node up to its root and saves only that root's tree through CTree.
    ''' With no selection, reading tn.Parent throws and the catch asks the user to select a root. A
    ''' successful save clears the dirty and add flags.
    ''' </summary>
    Private Sub MenuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSave.Click
        Dim tn As TreeNode

        Try
            If g_oTv.GetNodeCount(False) > 0 Then
                tn = g_oTv.SelectedNode
                While Not tn.Parent Is Nothing
                    tn = tn.Parent
                End While
            End If
            CTree.SaveNodeCollection(tn)
            g_bState_NodesDirty = False
            g_bState_NodeAdd = False
            SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)

        Catch ex As Exception
            MsgBox("请选择根节点，然后保存。", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Help opens modeless, so the main form stays usable alongside it.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim d As New frmHelp()
        d.WebBrowser1.Navigate(GetAppPath() & "help.mht")
        d.Show()
    End Sub

    Private Sub nfInfo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Show()
    End Sub

    ''' <summary>
    ''' SaveContent colours the selected node, so it runs only when a node is selected.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not oTv.SelectedNode Is Nothing Then
            SaveContent()
        End If

    End Sub

    Private Sub btnReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReload.Click
        LoadTreeView("")
    End Sub

    Private Sub btnExpandAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpandAll.Click
        oTv.ExpandAll()
    End Sub

    Private Sub btnCollAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollAll.Click
        oTv.CollapseAll()
    End Sub

    ''' <summary>
    ''' Updates the CourseX row whose uid is in Label1. The score goes through Val and an invariant
    ''' format: "3.5" is written as 3.5, "12abc" as 12, "3,5" as 3 (Val stops at the comma) and an
    ''' empty box as 0. Single quotes in the task link are doubled, bRecordRead is set to 1, and
    ''' mTemp is bound to the ? placeholder with rtfTemp passed to UpdateRecord.
    ''' </summary>
    Private Sub SaveContent()
        Dim sSql As String
        sSql = "UPDATE [CourseX] SET nScore = " & Val(txtScore.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
        sSql &= ",mTaskResult = '" & txtTaskUrl.Text.Replace("'", "''") & "'"
        sSql &= ",bRecordRead=1"
        sSql &= ",mTemp = ? "
        sSql &= " WHERE uid = " & Label1.Text & ";"


        ' A red node shows that its record has been saved in this session.
        oTv.SelectedNode.ForeColor = Color.Red
        Me.Cursor = Cursors.WaitCursor

        Try
            CDataSvcs.UpdateRecord(sSql, rtfTemp)
            System.Threading.Thread.Sleep(1)
        Catch ex As Exception
            ' Any failure of the update only shows a message; the wait cursor is restored
            ' afterwards either way.
            Dim d As New frmDemo("内存过低，或者内容太多，请重新保存内容！")
            d.ShowDialog()
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoc.Click
        Dim d As New frmReport
        d.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the note editor on a copy of rtfTemp. Only an OK result copies the edited RTF back and
    ''' saves it at once.
    ''' </summary>
    Private Sub btnNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNote.Click
        Dim d As New frmNote
        d.rtfTemp.RichTextBox.Rtf = rtfTemp
        d.Label1.Text = labTaskName.Text
        d.ShowDialog()
        If d.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.rtfTemp = d.rtfTemp.RichTextBox.Rtf
            SaveContent()
        End If
    End Sub

    Private Sub btnMater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMater.Click
        Dim d As New Form1
        d.ShowDialog()
    End Sub

    ''' <summary>
    ''' Updates the resource whose rid is in lblRid with the editor's name, link and image number,
    ''' then refreshes the list. A Label1 of "0" means no record is loaded. The rid is first looked
    ''' up so that only an existing row is updated. Errors are swallowed.
    ''' </summary>
    Private Sub btnRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRes.Click
        If Label1.Text = "0" Then
            Exit Sub
        End If

        Try
            Dim sRes As String
            Dim dr As OleDbDataReader
            dr = CDataSvcs.GetReader("select rid from [ResourceX] where rid = " & lblRid.Text)
            If dr.HasRows Then
                sRes = "update [ResourceX] set sResourceName ='" & txtRes.Text.Replace("'", "''") & "',"
                sRes &= "sLink ='" & txtLink.Text.Replace("'", "''") & "',"
                sRes &= "nImage =" & Val(txtImg.Text)

                sRes &= " where rid = " & lblRid.Text
                CDataSvcs.ExecuteNonQuery(sRes)
                fillListRes(Label1.Text)
            End If
            dr.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the clicked resource into the editor by splitting its Tag: "7|N|4" gives rid 7, link N
    ''' and image 4. Type 3 with a real link is wrapped in generated HTML as an embedded Flash
    ''' object. Anything else is navigated directly after the online prefix is mapped to the local
    ''' data folder. With no item selected, SelectedItems(0) throws and the message box shows the
    ''' error.
    ''' </summary>
    Private Sub ListRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRes.Click
        Try


            lblRid.Text = Split(ListRes.SelectedItems(0).Tag.ToString, "|")(0)
            txtRes.Text = ListRes.SelectedItems(0).Text
            txtLink.Text = Split(ListRes.SelectedItems(0).Tag.ToString, "|")(1)
            txtImg.Text = Split(ListRes.SelectedItems(0).Tag.ToString, "|")(2)

            Dim sL As String
            Dim s As String
            If Integer.Parse(txtImg.Text) = 3 And Not txtLink.Text = "N" Then
                sL = New Uri(txtLink.Text).ToString()
                s = "<html><body>"
                s &= "<embed src='" & sL & "'"
                s &= "quality='high' width='640' height='480' align='middle' allowScriptAccess='sameDomain' "
                s &= "type='application/x-shockwave-flash'></embed>"
                s &= "</body></html>"
                WBLink.DocumentText = s
            Else

                Dim s1 As String
                s1 = txtLink.Text
                s1 = s1.Replace("http://www.galvodex.example/html/online", GetAppPath() & "data")
                WBLink.Navigate(New Uri(s1))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Type 3 opens the media window with the raw link; every other type opens the viewer with the
    ''' link redirected to the local data folder. The image number comes from text set by
    ''' ListRes_Click.
    ''' </summary>
    Private Sub ListRes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRes.DoubleClick
        Dim s1 As String
        Dim img As Integer

        s1 = txtLink.Text
        s1 = s1.Replace("http://www.galvodex.example/html/online", GetAppPath() & "data")

        img = txtImg.Text
        Select Case img
            Case 3
                Dim f As New frmMedia
                f.Label1.Text = labTaskName.Text
                f.sURL = txtLink.Text
                f.ShowDialog()
            Case Else
                Dim f As New frmView
                f.rtfc = s1
                f.Label1.Text = labTaskName.Text
                f.ShowDialog()

        End Select
    End Sub

    ''' <summary>
    ''' Drops the current data services, closes the shared connection m_cn and creates a new
    ''' CDataServices, then shows the user name, reloads the tree and displays record "1". Any
    ''' failure shows a message and ends the process with End, so the buttons are enabled only after
    ''' a successful load.
    ''' </summary>
    Private Sub loadDatabase(ByVal db As String)
        Try
            CDataSvcs = Nothing
            m_cn.Close()

            CDataSvcs = New CDataServices
            lblName.Text = g_sUserName
            LoadTreeView("")
            m_bFormIsActivated = True
            Me.ShowRecord("1")
        Catch ex As Exception
            Dim d As New frmDemo("系统提示：可能两个学生的作业相同，或者相互覆盖，请重新指定学生作业文件！")
            d.ShowDialog()
            End
        End Try

        btnInfo.Enabled = True
        btnSave.Enabled = True
        btnDoc.Enabled = True
        btnNote.Enabled = True

    End Sub

    ''' <summary>
    ''' Deletes the resource row whose rid is in lblRid, then rebuilds the list; "0" means no
    ''' resource has been chosen. Errors are swallowed.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lblRid.Text = "0" Then
            Exit Sub
        End If

        Try
            Dim sRes As String
            sRes = "delete from [ResourceX] where rid = " & lblRid.Text
            CDataSvcs.ExecuteNonQuery(sRes)
            fillListRes(Label1.Text)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the file name, without its folder, goes into the task link box.
    ''' </summary>
    Private Sub btnBrw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrw.Click
        If dlgBrw.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not dlgBrw.FileName = "" Then
                txtTaskUrl.Text = System.IO.Path.GetFileName(dlgBrw.FileName)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The detail dialog is always opened with "1".
    ''' </summary>
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim CR As studentdetail
        CR = New studentdetail("1")
        CR.ShowDialog()
    End Sub

    Private Sub btnStati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStati.Click
        Dim CF As frmStati
        CF = New frmStati
        CF.ShowDialog()
    End Sub

    ''' <summary>
    ''' Inserts a resource row for the current record from the editor fields, doubling single
    ''' quotes. Val turns the image text into a number, so non-numeric text becomes 0. The list is
    ''' rebuilt afterwards.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If Label1.Text = "0" Then
            Exit Sub
        End If
        Try
            CDataSvcs.ExecuteNonQuery("insert into [ResourceX] (uid,sResourceName,sLink,nImage) VALUES(" & Label1.Text & ",'" & txtRes.Text.Replace("'", "''") & "','" & txtLink.Text.Replace("'", "''") & "'," & Val(txtImg.Text) & ")")
            fillListRes(Label1.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The update matches both the old password and the user name, so wrong credentials change no
    ''' row rather than raising an error.
    ''' </summary>
    Private Sub btnPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPwd.Click
        Dim d As New frmPassword
        If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim sRes As String
            Try
                sRes = "update Users set UserPassword = '" & d.txtPassword.Text.Replace("'", "''") & "' "
                sRes &= "where UserPassword = '" & d.txtOldPassword.Text.Replace("'", "''") & "' and Name = '" & d.txtUserName.Text.Replace("'", "''") & "';"

                CDataSvcs.UpdatePassword(sRes)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies the whole database file into the chosen folder as user name, underscore, today's date
    ''' as yyMMdd, underscore and the original file name. The True argument overwrites an existing
    ''' copy with the same name.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim sFile As String

        fld.Description = "请选择保存作业的文件夹，本次作业将保存到该文件夹中。"
        If fld.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not fld.SelectedPath = "" Then
                Try
                    sFile = fld.SelectedPath & "\" & g_sUserName & "_" & Date.Today.ToString("yyMMdd") & "_" & System.IO.Path.GetFileName(g_sDbLocation)
                    System.IO.File.Copy(g_sDbLocation, sFile, True)
                    Dim dm As New frmDemo("成功导出阶段工作成果文件，请到目录：【" & fld.SelectedPath & " 】中查看任务书文件，并提交给老师审核。")
                    dm.ShowDialog()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button caption doubles as the player state: clicking while it reads play starts the
    ''' movie and switches the caption to stop, and clicking again reverses both.
    ''' </summary>
    Private Sub btnSWF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSWF1.Click
        If btnSWF1.Text = "播放" Then
            btnSWF1.Text = "停止"
            webPoint.Play()
        Else
            btnSWF1.Text = "播放"
            webPoint.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Same caption-driven toggle as btnSWF1, applied to the demo movie.
    ''' </summary>
    Private Sub btnSWF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSWF2.Click
        If btnSWF2.Text = "播放" Then
            btnSWF2.Text = "停止"
            webDemo.Play()
        Else
            btnSWF2.Text = "播放"
            webDemo.Stop()
        End If

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
