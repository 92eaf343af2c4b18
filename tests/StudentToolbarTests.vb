''' <summary>
''' Exercises the student toolbar on frmMain: saving a task result, editing the note, changing the
''' password, exporting a copy of the library, personal information and the resource list. Dialogs
''' are scripted through Answering with a callback that fills in the dialog and presses its button.
''' MessageReader collects the text of the message shown afterwards. Results are checked against
''' rows in the CourseX, ResourceX and Users tables.
''' </summary>
Public Class StudentToolbarTests

    <Fact>
    Public Sub SaveStoresTheResultAndReportsOnlyAFailure()
        Dim f As frmMain = OpenMain()
        Dim task As TreeNode = SelectTask(f, "1.2 变量与运算")
        f.txtScore.Text = "95"
        ' The note is set directly as RTF text, so the save stores it without opening the note
        ' dialog.
        f.rtfTemp = "{\rtf1 x = 1\par}"
        ' A successful save shows no message and turns the task red. Row 3 then holds the new
        ' score, bRecordRead 1, the task URL as mTaskResult, and the RTF note.
        Assert.Null(ShownMessage(Sub() RunHandler(f, "btnSave_Click")))
        Assert.Equal(Color.Red, task.ForeColor)
        Assert.Equal("95", Scalar("SELECT nScore AS n FROM [CourseX] WHERE uid = 3;"))
        Assert.Equal("1", Scalar("SELECT bRecordRead AS n FROM [CourseX] WHERE uid = 3;"))
        Assert.Equal(f.txtTaskUrl.Text, Scalar("SELECT mTaskResult AS n FROM [CourseX] WHERE uid = 3;"))
        Assert.Equal("{\rtf1 x = 1\par}", Scalar("SELECT mTemp AS n FROM [CourseX] WHERE uid = 3;"))

        ' Closing the shared connection makes the next save fail, and only then is a message shown
        ' asking to save again.
        m_cn.Close()
        Assert.Contains("请重新保存", ShownMessage(Sub() RunHandler(f, "btnSave_Click")))
    End Sub

    <Fact>
    Public Sub NoteIsEditedAndSavedOnOkOnly()
        Dim f As frmMain = OpenMain()
        SelectTask(f, "1.2 变量与运算")
        Dim sShownName As String = Nothing
        ' The callback records the dialog's label before editing, which proves the note form names
        ' the selected task.
        Answering(Sub() RunHandler(f, "btnNote_Click"),
                  Sub(d)
                      Dim note As frmNote = CType(d, frmNote)
                      sShownName = note.Label1.Text
                      note.rtfTemp.RichTextBox.Text = "int a = 1;"
                      note.btnOK.PerformClick()
                  End Sub)
        Assert.Equal("1.2 变量与运算", sShownName)
        Assert.Contains("int a = 1;", Scalar("SELECT mTemp AS n FROM [CourseX] WHERE uid = 3;"))

        Answering(Sub() RunHandler(f, "btnNote_Click"),
                  Sub(d)
                      CType(d, frmNote).rtfTemp.RichTextBox.Text = "changed"
                      ' Cancel closes the dialog without writing, so the note saved with OK stays
                      ' in the row.
                      CType(d, frmNote).btnCancel.PerformClick()
                  End Sub)
        Assert.Contains("int a = 1;", Scalar("SELECT mTemp AS n FROM [CourseX] WHERE uid = 3;"))
    End Sub

    ' The password dialog answered with user, old and new password, and the message that follows.
    Private Function ChangePassword(ByVal f As frmMain, ByVal sUser As String, ByVal sOld As String, ByVal sNew As String) As String
        ' The message shown after the dialog closes is captured here and returned to the caller.
        Dim sMessage As String = Nothing
        Answering(Sub() RunHandler(f, "btnPwd_Click"),
                  Sub(d)
                      Dim pwd As frmPassword = CType(d, frmPassword)
                      pwd.txtUserName.Text = sUser
                      pwd.txtOldPassword.Text = sOld
                      pwd.txtPassword.Text = sNew
                      pwd.btnOK.PerformClick()
                  End Sub,
                  MessageReader(Sub(s) sMessage = s))
        Return sMessage
    End Function

    <Fact>
    Public Sub PasswordChangesOnlyWhenNameAndOldPasswordMatch()
        Dim f As frmMain = OpenMain()
        ' A wrong old password leaves the Users row unchanged; only a matching name and old
        ' password update it.
        Assert.Contains("没有修改", ChangePassword(f, "张三", "wrong", "456"))
        Assert.Equal("123", Scalar("SELECT UserPassword AS n FROM [Users] WHERE ID = 1;"))
        Assert.Contains("已经修改", ChangePassword(f, "张三", "123", "456"))
        Assert.Equal("456", Scalar("SELECT UserPassword AS n FROM [Users] WHERE ID = 1;"))
    End Sub

    <Fact>
    Public Sub SubmitCopiesTheLibraryIntoTheChosenFolder()
        Dim f As frmMain = OpenMain()
        ' A fresh folder name from a GUID keeps runs from finding an earlier copy.
        Dim sFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sFolder)
        f.fld.SelectedPath = sFolder
        Dim sMessage As String = Nothing
        Answering(Sub() RunHandler(f, "btnExport_Click"), Reply(Nothing, DialogResult.OK), MessageReader(Sub(s) sMessage = s))
        ' The expected copy name is the student's name, today's date as yyMMdd and the library's
        ' file name, joined by underscores.
        Dim sCopy As String = IO.Path.Combine(sFolder, "张三_" & Date.Today.ToString("yyMMdd") & "_" & IO.Path.GetFileName(g_sDbLocation))
        Assert.True(IO.File.Exists(sCopy))
        Assert.Contains(sFolder, sMessage)
    End Sub

    <Fact>
    Public Sub PersonalInformationShowsTheStudent()
        Dim f As frmMain = OpenMain()
        ' The dialog opened by the info handler is cast to studentdetail to read the name it
        ' shows.
        Assert.Equal("张三", CType(DialogOf(Sub() RunHandler(f, "btnInfo_Click")), studentdetail).lblName.Text)
    End Sub

    <Fact>
    Public Sub ResourcesAreAddedChangedDeletedAndOpened()
        Dim f As frmMain = OpenMain()
        SelectTask(f, "1.1 第一个程序")
        f.txtRes.Text = "参考"
        f.txtLink.Text = "http://www.galvodex.example/html/online/1-1/tech.html"
        f.txtImg.Text = "0"
        ' The new resource is appended to the task's four, making five.
        RunHandler(f, "btnNew_Click")
        Assert.Equal(5, f.ListRes.Items.Count)

        ' The list is hidden in this edition; as a shown one, it keeps a selection.
        Dim hList As IntPtr = f.ListRes.Handle

        ' Selecting the fifth item and running the click handler loads its fields into the edit
        ' boxes.
        f.ListRes.Items(4).Selected = True
        RunHandler(f, "ListRes_Click")
        Assert.Equal("参考", f.txtRes.Text)
        f.txtRes.Text = "参考资料"
        ' The edit renames both the list item and exactly one ResourceX row.
        RunHandler(f, "btnRes_Click")
        Assert.Equal("参考资料", f.ListRes.Items(4).Text)
        Assert.Equal("1", Scalar("SELECT COUNT(*) AS n FROM [ResourceX] WHERE sResourceName = '参考资料';"))

        Dim view As frmView = DialogOf(Sub() RunHandler(f, "ListRes_DoubleClick"))
        ' The view form gets a path under the local data folder that ends in the link's
        ' 1-1/tech.html, not the web link itself.
        Assert.Equal(GetAppPath() & "data/1-1/tech.html", view.rtfc)

        ' The selected resource, the one added above, is deleted, bringing the list back to four.
        RunHandler(f, "btnDel_Click")
        Assert.Equal(4, f.ListRes.Items.Count)

        f.ListRes.Items(2).Selected = True
        RunHandler(f, "ListRes_Click")
        ' The third item is the point movie; double-clicking it opens frmMedia, which is already
        ' playing it.
        Dim media As frmMedia = DialogOf(Sub() RunHandler(f, "ListRes_DoubleClick"))
        Assert.Equal(GetAppPath() & "data/1-1/point.swf", media.AxShockwaveFlash1.Movie)
        Assert.True(media.AxShockwaveFlash1.Playing)
    End Sub
End Class
