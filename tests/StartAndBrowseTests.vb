''' <summary>
''' Checks startup and browsing in frmMain. It covers loading the library from the configured path,
''' the messages for a missing or unset path, and how a selected task shows its page, score,
''' resources and movies. It also covers expanding, collapsing and reloading the outline, the help
''' form, and the tab strip with its movie buttons. Tests drive buttons with PerformClick, capture
''' the message an action shows with ShownMessage, and then read the form's controls.
''' </summary>
Public Class StartAndBrowseTests

    <Fact>
    Public Sub StartLoadsTheLibrary()
        Dim f As frmMain = OpenMain()
        ' Two chapters load in this order and the first has two tasks. The name label shows the
        ' student, and the task label shows the first chapter.
        Assert.Equal(New String() {"1 Java 入门", "2 流程控制"}, f.oTv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        Assert.Equal(2, f.oTv.Nodes(0).Nodes.Count)
        Assert.Equal("张三", f.lblName.Text)
        Assert.Equal("1 Java 入门", f.labTaskName.Text)
    End Sub

    <Fact>
    Public Sub StartOnAMissingLibraryTellsTheUser()
        Dim f As frmMain = Nothing
        ' The form is assigned inside the lambda so that it can still be inspected after the
        ' message; a missing file leaves the tree empty.
        Dim sMessage As String = ShownMessage(Sub() f = OpenMain("/nonexistent/course.solrilor"))
        Assert.Contains("不存在", sMessage)
        Assert.Equal(0, f.oTv.Nodes.Count)
    End Sub

    <Fact>
    Public Sub FirstStartAsksForALibrary()
        ' An empty library path counts as a first start and asks the user to choose a library.
        Dim sMessage As String = ShownMessage(Sub() OpenMain(""))
        Assert.Contains("第一次使用", sMessage)
    End Sub

    <Fact>
    Public Sub SelectingATaskShowsItAndItsResources()
        Dim f As frmMain = OpenMain()
        SelectTask(f, "1.1 第一个程序")
        Dim sData As String = GetAppPath() & "data"
        Assert.Equal("1.1 第一个程序", f.labTaskName.Text)
        ' The page and movie paths resolve under the application's data folder, and selecting a
        ' task switches the strip to its first item.
        Assert.Equal(sData & "/1-1/task.html", f.txtTaskUrl.Text)
        Assert.Equal("85", f.txtScore.Text)
        Assert.Equal(4, f.ListRes.Items.Count)
        Assert.Equal(sData & "/1-1/point.swf", f.webPoint.Movie)
        Assert.Equal(sData & "/1-1/demo.swf", f.webDemo.Movie)
        Assert.Same(f.FaTabStripItem1, f.FaTabStrip1.SelectedItem)

        ' Blanking mTaskResult for row 3 makes selecting that task show a message.
        CDataSvcs.ExecuteNonQuery("UPDATE [CourseX] SET mTaskResult = '' WHERE uid = 3;")
        Assert.NotNull(ShownMessage(Sub() SelectTask(f, "1.2 变量与运算")))
    End Sub

    <Fact>
    Public Sub OutlineReloadsExpandsAndCollapses()
        Dim f As frmMain = OpenMain()
        SelectTask(f, "1 Java 入门")
        f.btnExpandAll.PerformClick()
        Assert.True(f.oTv.Nodes.Cast(Of TreeNode)().All(Function(n) n.IsExpanded))
        f.btnCollAll.PerformClick()
        Assert.True(f.oTv.Nodes.Cast(Of TreeNode)().All(Function(n) Not n.IsExpanded))
        ' The chapter is removed only from the tree. The reload rebuilds the tree from the
        ' database, bringing back both chapters and the second one's two tasks.
        f.oTv.Nodes(1).Remove()
        f.btnReload.PerformClick()
        Assert.Equal(2, f.oTv.Nodes.Count)
        Assert.Equal(2, f.oTv.Nodes(1).Nodes.Count)
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpPage()
        Dim f As frmMain = OpenMain()
        f.btnHelp.PerformClick()
        ' Last takes the most recently opened help form.
        Dim help As frmHelp = Application.OpenForms.OfType(Of frmHelp)().Last()
        Assert.True(help.Visible)
        help.Close()
    End Sub

    <Fact>
    Public Sub TabTitlesSwitchPagesAndVideosPlayAndStop()
        Dim f As frmMain = OpenMain()
        Dim strip = f.FaTabStrip1
        ' OnMouseDown is protected, so it is invoked by reflection to simulate a click on a tab
        ' title.
        Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' Titles are taken as five equal slots. With a width of 500, w is 100, and x = 2*100 + 50
        ' = 250 hits the middle of the third slot.
        Dim w As Integer = strip.Width \ 5
        onMouseDown.Invoke(strip, {New MouseEventArgs(MouseButtons.Left, 1, 2 * w + w \ 2, 10, 0)})
        Assert.Same(f.FaTabStripItem3, strip.SelectedItem)
        Assert.True(f.FaTabStripItem3.Visible)
        Assert.False(f.FaTabStripItem1.Visible)

        onMouseDown.Invoke(strip, {New MouseEventArgs(MouseButtons.Left, 1, 3 * w + w \ 2, 10, 0)})
        Assert.Same(f.FaTabStripItem4, strip.SelectedItem)
        ' The first click starts the movie and relabels the button "停止"; the second click stops
        ' it.
        f.btnSWF1.PerformClick()
        Assert.True(f.webPoint.Playing)
        Assert.Equal("停止", f.btnSWF1.Text)
        f.btnSWF1.PerformClick()
        Assert.False(f.webPoint.Playing)
        ' The fifth slot selects the page whose button plays the demo movie.
        onMouseDown.Invoke(strip, {New MouseEventArgs(MouseButtons.Left, 1, 4 * w + w \ 2, 10, 0)})
        f.btnSWF2.PerformClick()
        Assert.True(f.webDemo.Playing)
    End Sub
End Class
