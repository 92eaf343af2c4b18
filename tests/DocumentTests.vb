''' <summary>
''' Tests of the three document windows, each run on a fresh copy of the sample library opened
''' through a new frmMain. The course material is checked line by line, then saved through the real
''' save dialog and read back. The report and the analysis are opened by invoking frmMain's handlers
''' by name, and are compared row by row through Rows. The last test first clears every score and
''' note.
''' </summary>
Public Class DocumentTests

    ' The rows of a ListView, each as its cells joined by "|".
    Private Function Rows(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text))).ToArray()
    End Function

    <Fact>
    Public Sub CourseMaterialListsTheOutlineWithItsResourcesAndIsSaved()
        Dim f As frmMain = OpenMain()
        Dim sText As String = CType(DialogOf(Sub() f.btnMater.PerformClick()), Form1).txtMater.Text
        ' RemoveEmptyEntries drops blank lines, including the one after the final AppendLine, so
        ' the count of 22 covers only text lines.
        Dim lines As String() = sText.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(22, lines.Length)
        Assert.Equal("1 Java 入门", lines(0))
        Assert.Equal("    1.1 第一个程序", lines(1))
        Assert.Equal("        相关技术：http://www.galvodex.example/html/online/1-1/tech.html", lines(2))
        Assert.Equal("        上机演示：http://www.galvodex.example/html/online/1-1/demo.swf", lines(5))
        Assert.Equal("2 流程控制", lines(11))

        ' A second Form1 is built because DialogOf closed the first; it rebuilds the same text
        ' from the same outline.
        Dim material As New Form1
        material.Show()
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        Answering(Sub() material.btnSave.PerformClick(),
                  Sub(d)
                      Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                      ' The file name is typed and the save is confirmed through private fields of
                      ' the dialog's implementation, so this step depends on those field names.
                      CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(material.dlgSave), ComboBox).Text = sFile
                      CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(material.dlgSave), Button).PerformClick()
                  End Sub)
        Assert.Equal(sText, IO.File.ReadAllText(sFile))
        material.Close()
    End Sub

    ' The report and the analysis as frmMain's buttons open them.
    Private Function OpenReport(ByVal f As frmMain) As frmReport
        Return DialogOf(Sub() RunHandler(f, "btnDoc_Click"))
    End Function

    Private Function OpenAnalysis(ByVal f As frmMain) As frmStati
        Return DialogOf(Sub() RunHandler(f, "btnStati_Click"))
    End Function

    <Fact>
    Public Sub SkillReportListsEachTaskScoreAndTheTotal()
        Dim report As frmReport = OpenReport(OpenMain())
        Assert.Equal(New String() {"1.1 第一个程序|85", "1.2 变量与运算|90", "2.1 条件语句|0", "2.2 循环语句|0"}, Rows(report.lvReport))
        Assert.Equal("总分：175", report.lblTotal.Text)
    End Sub

    <Fact>
    Public Sub SourceAnalysisCountsTheLinesAndCharactersOfEachNote()
        Assert.Equal(New String() {"1.1 第一个程序|3|20"}, Rows(OpenAnalysis(OpenMain()).lvStati))
    End Sub

    <Fact>
    Public Sub ALibraryWithNoScoresAndNoNotesGivesZeroAndNothing()
        Dim f As frmMain = OpenMain()
        ' Sets both columns to NULL in every row, so the report must treat NULL scores as 0 and
        ' the analysis must drop NULL notes.
        CDataSvcs.ExecuteNonQuery("UPDATE [CourseX] SET nScore = NULL, mTemp = NULL;")
        Dim report As frmReport = OpenReport(f)
        ' All four leaves still appear, because the report selects rows by outline shape, not by
        ' score.
        Assert.Equal(4, report.lvReport.Items.Count)
        Assert.True(report.lvReport.Items.Cast(Of ListViewItem)().All(Function(i) i.SubItems(1).Text = "0"))
        Assert.Equal("总分：0", report.lblTotal.Text)
        Assert.Empty(OpenAnalysis(f).lvStati.Items)
    End Sub
End Class
