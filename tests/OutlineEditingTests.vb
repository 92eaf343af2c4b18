''' <summary>
''' Exercises the outline editing commands of frmMain: adding, renaming, deleting, saving and
''' reloading nodes, and moving them by drag and drop. Each test opens a fresh main form, selects a
''' node by its text, runs a menu handler while a scripted reply answers its dialog, then checks the
''' tree, the shared flags on frmMain and the database through scalar queries. The drop helper sets
''' the form's private m_tnSource field by reflection and then calls oTv_DragDrop with screen
''' coordinates inside the target's bounds. The last test calls CTreeView.IsDropAllowed directly on
''' a standalone TreeView.
''' </summary>
Public Class OutlineEditingTests

    <Fact>
    Public Sub AddPutsANodeUnderTheSelectedOneAndCancelAddsNothing()
        Dim f As frmMain = OpenMain()
        Dim chapter As TreeNode = SelectTask(f, "1 Java 入门")
        ' After OK the new node goes under the selected chapter, g_bOk is set, and the add flag
        ' stays raised until a save clears it.
        Answering(Sub() RunHandler(f, "MenuAdd_Click"), Reply("1.3 数组", DialogResult.OK))
        Assert.True(g_bOk)
        Assert.True(frmMain.g_bState_NodeAdd)
        Assert.NotNull(FindNode(chapter.Nodes, "1.3 数组"))

        Answering(Sub() RunHandler(f, "MenuAdd_Click"), Reply("1.4 类", DialogResult.Cancel))
        Assert.False(g_bOk)
        ' The chapter starts with two tasks, so three children means only the node added with OK
        ' is there and Cancel added nothing.
        Assert.Equal(3, chapter.Nodes.Count)
    End Sub

    <Fact>
    Public Sub SaveWritesNewNodesAndAReloadShowsThem()
        Dim f As frmMain = OpenMain()
        SelectTask(f, "2 流程控制")
        Answering(Sub() RunHandler(f, "MenuAdd_Click"), Reply("2.3 异常", DialogResult.OK))
        RunHandler(f, "MenuSave_Click")
        Dim added As TreeNode = FindNode(f.oTv.Nodes, "2.3 异常")
        ' The saved node carries Tag "7", and after the reload below it must come back with the
        ' same Tag under the same chapter, so the saved row is what the reload reads.
        Assert.Equal("7", added.Tag)
        Assert.False(frmMain.g_bState_NodeAdd)

        f.btnReload.PerformClick()
        Dim reloaded As TreeNode = FindNode(f.oTv.Nodes, "2.3 异常")
        Assert.Equal("7", reloaded.Tag)
        Assert.Equal("2 流程控制", reloaded.Parent.Text)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheNodeItsSubtreeAndTheirRows()
        Dim f As frmMain = OpenMain()
        SelectTask(f, "2 流程控制")
        ' Reply with no text and Yes answers the delete confirmation. Removing chapter 2 leaves
        ' one root, three CourseX rows and eight ResourceX rows, with none left for uids 5 and 6.
        Answering(Sub() RunHandler(f, "MenuDelete_Click"), Reply(Nothing, DialogResult.Yes))
        Assert.Equal(1, f.oTv.Nodes.Count)
        Assert.Equal("3", Scalar("SELECT COUNT(*) AS n FROM [CourseX];"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) AS n FROM [ResourceX] WHERE uid IN (5, 6);"))
        Assert.Equal("8", Scalar("SELECT COUNT(*) AS n FROM [ResourceX];"))
    End Sub

    <Fact>
    Public Sub RenameThenSaveKeepsTheNewName()
        Dim f As frmMain = OpenMain()
        SelectTask(f, "1 Java 入门")
        Answering(Sub() RunHandler(f, "MenuRename_Click"), Reply("1 Java 基础", DialogResult.OK))
        Assert.Equal("1 Java 基础", f.oTv.Nodes(0).Text)
        RunHandler(f, "MenuSave_Click")
        f.btnReload.PerformClick()
        Assert.Equal("1 Java 基础", f.oTv.Nodes(0).Text)
        ' After the reload the renamed chapter still has both its tasks, so the rename changed
        ' only its text.
        Assert.Equal(2, f.oTv.Nodes(0).Nodes.Count)

        ' Saved with a task selected, its chapter is written.
        SelectTask(f, "1.2 变量与运算")
        Answering(Sub() RunHandler(f, "MenuRename_Click"), Reply("1.2 变量", DialogResult.OK))
        RunHandler(f, "MenuSave_Click")
        f.btnReload.PerformClick()
        Assert.NotNull(FindNode(f.oTv.Nodes(0).Nodes, "1.2 变量"))
    End Sub

    ' Drops source onto target as the tree's DragDrop event does.
    Private Sub Drop(ByVal f As frmMain, ByVal source As TreeNode, ByVal target As TreeNode)
        ' The field is private, so reflection is the only way to set the drag source the handler
        ' works with.
        GetType(frmMain).GetField("m_tnSource", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, source)
        ' Two pixels inside the target's bounds, converted to screen coordinates because
        ' DragEventArgs carries screen positions.
        Dim pt As Point = f.oTv.PointToScreen(New Point(target.Bounds.X + 2, target.Bounds.Y + 2))
        f.oTv_DragDrop(f.oTv, New DragEventArgs(New DataObject(source), 0, pt.X, pt.Y, DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    <Fact>
    Public Sub DragMovesANodeAndRefusesALoop()
        Dim f As frmMain = OpenMain()
        ' Nodes under collapsed parents have empty bounds, so everything is expanded before a
        ' target point is taken.
        f.oTv.ExpandAll()
        Dim task As TreeNode = FindNode(f.oTv.Nodes, "2.1 条件语句")
        Drop(f, task, f.oTv.Nodes(0))
        ' Moving task 2.1 into chapter 1 takes that chapter from two tasks to three and chapter 2
        ' from two to one, and marks the nodes dirty.
        Assert.Equal(3, f.oTv.Nodes(0).Nodes.Count)
        Assert.Equal(1, f.oTv.Nodes(1).Nodes.Count)
        Assert.True(frmMain.g_bState_NodesDirty)

        f.oTv.ExpandAll()
        Dim chapter As TreeNode = f.oTv.Nodes(1)
        ' Dropping a chapter onto its own child would make a loop, so a message naming the loop is
        ' shown and the chapter keeps its single child.
        Dim sMessage As String = ShownMessage(Sub() Drop(f, chapter, chapter.Nodes(0)))
        Assert.Contains("循环", sMessage)
        Assert.Equal(1, chapter.Nodes.Count)
    End Sub

    <Fact>
    Public Sub DropIsRefusedOntoNothingItselfOrItsSubtree()
        Dim tv As New TreeView
        Dim root As TreeNode = tv.Nodes.Add("root")
        Dim child As TreeNode = root.Nodes.Add("child")
        Dim grandchild As TreeNode = child.Nodes.Add("grandchild")
        Dim other As TreeNode = tv.Nodes.Add("other")
        Dim tree As New CTreeView
        ' A drop is refused with no target, onto the node itself, or onto a descendant two levels
        ' down. It is allowed onto an unrelated root or onto the node's own parent.
        Assert.False(tree.IsDropAllowed(child, Nothing))
        Assert.False(tree.IsDropAllowed(child, child))
        Assert.False(tree.IsDropAllowed(root, grandchild))
        Assert.True(tree.IsDropAllowed(grandchild, other))
        Assert.True(tree.IsDropAllowed(child, root))
    End Sub
End Class
