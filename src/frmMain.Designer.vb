<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuReload = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuEx = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuCo = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList4 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FaTabStripItem1 = New FarsiLibrary.Win.FATabStripItem
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.gbTask = New System.Windows.Forms.GroupBox
        Me.WebTask = New System.Windows.Forms.WebBrowser
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.txtTaskUrl = New System.Windows.Forms.TextBox
        Me.btnBrw = New System.Windows.Forms.Button
        Me.lblRes = New System.Windows.Forms.Label
        Me.FaTabStripItem2 = New FarsiLibrary.Win.FATabStripItem
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.gbNote = New System.Windows.Forms.GroupBox
        Me.ListRes = New System.Windows.Forms.ListView
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel
        Me.txtImg = New System.Windows.Forms.TextBox
        Me.txtLink = New System.Windows.Forms.TextBox
        Me.lblRid = New System.Windows.Forms.Label
        Me.txtRes = New System.Windows.Forms.TextBox
        Me.btnRes = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.WBLink = New System.Windows.Forms.WebBrowser
        Me.FaTabStripItem3 = New FarsiLibrary.Win.FATabStripItem
        Me.WebLab = New System.Windows.Forms.WebBrowser
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnReload = New System.Windows.Forms.ToolStripButton
        Me.btnExpandAll = New System.Windows.Forms.ToolStripButton
        Me.btnCollAll = New System.Windows.Forms.ToolStripButton
        Me.btnHelp = New System.Windows.Forms.ToolStripButton
        Me.btnMater = New System.Windows.Forms.ToolStripButton
        Me.oTv = New System.Windows.Forms.TreeView
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolB = New System.Windows.Forms.ToolStrip
        Me.btnPwd = New System.Windows.Forms.ToolStripButton
        Me.btnNote = New System.Windows.Forms.ToolStripButton
        Me.btnExport = New System.Windows.Forms.ToolStripButton
        Me.btnInfo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.txtScore = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnStati = New System.Windows.Forms.ToolStripButton
        Me.btnDoc = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.FaTabStrip1 = New FarsiLibrary.Win.FATabStrip
        Me.FaTabStripItem4 = New FarsiLibrary.Win.FATabStripItem
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel
        Me.webPoint = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSWF1 = New System.Windows.Forms.Button
        Me.FaTabStripItem5 = New FarsiLibrary.Win.FATabStripItem
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnSWF2 = New System.Windows.Forms.Button
        Me.webDemo = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.labTaskName = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.imgReslistview = New System.Windows.Forms.ImageList(Me.components)
        Me.dlgBrw = New System.Windows.Forms.OpenFileDialog
        Me.fld = New System.Windows.Forms.FolderBrowserDialog
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ContextMenu1.SuspendLayout()
        Me.FaTabStripItem1.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.gbTask.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.FaTabStripItem2.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.gbNote.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.FaTabStripItem3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.ToolB.SuspendLayout()
        CType(Me.FaTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FaTabStrip1.SuspendLayout()
        Me.FaTabStripItem4.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        CType(Me.webPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FaTabStripItem5.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        CType(Me.webDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuAdd
        '
        Me.MenuAdd.Name = "MenuAdd"
        Me.MenuAdd.Size = New System.Drawing.Size(148, 22)
        Me.MenuAdd.Text = "添加"
        '
        'MenuDelete
        '
        Me.MenuDelete.Name = "MenuDelete"
        Me.MenuDelete.Size = New System.Drawing.Size(148, 22)
        Me.MenuDelete.Text = "删除"
        '
        'MenuRename
        '
        Me.MenuRename.Name = "MenuRename"
        Me.MenuRename.Size = New System.Drawing.Size(148, 22)
        Me.MenuRename.Text = "改名"
        '
        'MenuReload
        '
        Me.MenuReload.Name = "MenuReload"
        Me.MenuReload.Size = New System.Drawing.Size(148, 22)
        Me.MenuReload.Text = "加载"
        '
        'MenuEx
        '
        Me.MenuEx.Name = "MenuEx"
        Me.MenuEx.Size = New System.Drawing.Size(148, 22)
        Me.MenuEx.Text = "展开"
        '
        'MenuCo
        '
        Me.MenuCo.Name = "MenuCo"
        Me.MenuCo.Size = New System.Drawing.Size(148, 22)
        Me.MenuCo.Text = "折叠"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAdd, Me.MenuSave, Me.MenuDelete, Me.MenuRename, Me.MenuReload, Me.MenuEx, Me.MenuCo})
        Me.ContextMenu1.Name = "ContextMenu1"
        Me.ContextMenu1.Size = New System.Drawing.Size(149, 158)
        '
        'MenuSave
        '
        Me.MenuSave.Name = "MenuSave"
        Me.MenuSave.Size = New System.Drawing.Size(148, 22)
        Me.MenuSave.Text = "保存大纲目录"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "word.ico")
        '
        'ImageList4
        '
        Me.ImageList4.ImageStream = CType(resources.GetObject("ImageList4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList4.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList4.Images.SetKeyName(0, "wi0062-48.gif")
        Me.ImageList4.Images.SetKeyName(1, "wi0063-48.gif")
        Me.ImageList4.Images.SetKeyName(2, "wi0124-48.gif")
        Me.ImageList4.Images.SetKeyName(3, "wi0009-48.gif")
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "home.ico")
        Me.ImageList3.Images.SetKeyName(1, "Privado.ico")
        Me.ImageList3.Images.SetKeyName(2, "word.ico")
        Me.ImageList3.Images.SetKeyName(3, "web.ico")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "项目文件(*.solrilor)|*.solrilor"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.Navy
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 0
        Me.ToolTip1.UseAnimation = False
        '
        'FaTabStripItem1
        '
        Me.FaTabStripItem1.CanClose = False
        Me.FaTabStripItem1.Controls.Add(Me.TableLayoutPanel8)
        Me.FaTabStripItem1.IsDrawn = True
        Me.FaTabStripItem1.Name = "FaTabStripItem1"
        Me.FaTabStripItem1.Selected = True
        Me.FaTabStripItem1.Size = New System.Drawing.Size(774, 575)
        Me.FaTabStripItem1.TabIndex = 0
        Me.FaTabStripItem1.Title = "A.学习目标"
        Me.ToolTip1.SetToolTip(Me.FaTabStripItem1, "最终编写的软件能够实现的功能。")
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.gbTask, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel13, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 98.43478!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 1.565217!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(774, 575)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'gbTask
        '
        Me.gbTask.BackColor = System.Drawing.Color.White
        Me.gbTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gbTask.Controls.Add(Me.WebTask)
        Me.gbTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbTask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbTask.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbTask.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbTask.Location = New System.Drawing.Point(2, 2)
        Me.gbTask.Margin = New System.Windows.Forms.Padding(2)
        Me.gbTask.Name = "gbTask"
        Me.gbTask.Padding = New System.Windows.Forms.Padding(2)
        Me.gbTask.Size = New System.Drawing.Size(770, 562)
        Me.gbTask.TabIndex = 49
        Me.gbTask.TabStop = False
        '
        'WebTask
        '
        Me.WebTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebTask.Location = New System.Drawing.Point(2, 17)
        Me.WebTask.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebTask.Name = "WebTask"
        Me.WebTask.Size = New System.Drawing.Size(766, 543)
        Me.WebTask.TabIndex = 0
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 3
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.53905!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.46095!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 147.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.txtTaskUrl, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.btnBrw, 2, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.lblRes, 0, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(3, 569)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(768, 3)
        Me.TableLayoutPanel13.TabIndex = 54
        '
        'txtTaskUrl
        '
        Me.txtTaskUrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTaskUrl.Location = New System.Drawing.Point(105, 3)
        Me.txtTaskUrl.Name = "txtTaskUrl"
        Me.txtTaskUrl.Size = New System.Drawing.Size(512, 25)
        Me.txtTaskUrl.TabIndex = 54
        '
        'btnBrw
        '
        Me.btnBrw.BackgroundImage = My.Resources.bg_btm
        Me.btnBrw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBrw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBrw.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnBrw.Location = New System.Drawing.Point(623, 3)
        Me.btnBrw.Name = "btnBrw"
        Me.btnBrw.Size = New System.Drawing.Size(142, 1)
        Me.btnBrw.TabIndex = 55
        Me.btnBrw.Text = "浏览课件"
        Me.btnBrw.UseVisualStyleBackColor = True
        '
        'lblRes
        '
        Me.lblRes.AutoSize = True
        Me.lblRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRes.Location = New System.Drawing.Point(3, 0)
        Me.lblRes.Name = "lblRes"
        Me.lblRes.Size = New System.Drawing.Size(96, 3)
        Me.lblRes.TabIndex = 56
        Me.lblRes.Text = "任务目标文件："
        Me.lblRes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FaTabStripItem2
        '
        Me.FaTabStripItem2.CanClose = False
        Me.FaTabStripItem2.Controls.Add(Me.TableLayoutPanel9)
        Me.FaTabStripItem2.IsDrawn = True
        Me.FaTabStripItem2.Name = "FaTabStripItem2"
        Me.FaTabStripItem2.Size = New System.Drawing.Size(774, 575)
        Me.FaTabStripItem2.TabIndex = 1
        Me.FaTabStripItem2.Title = "B.学习用到的技术"
        Me.ToolTip1.SetToolTip(Me.FaTabStripItem2, "将详细讲解采用的相关编程技术，具体上机编程过程等。配有视频。")
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.gbNote, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel14, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.WBLink, 0, 1)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 3
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 2.602231!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 97.39777!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(774, 575)
        Me.TableLayoutPanel9.TabIndex = 1
        '
        'gbNote
        '
        Me.gbNote.BackColor = System.Drawing.Color.White
        Me.gbNote.Controls.Add(Me.ListRes)
        Me.gbNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbNote.Location = New System.Drawing.Point(3, 3)
        Me.gbNote.Name = "gbNote"
        Me.gbNote.Size = New System.Drawing.Size(768, 8)
        Me.gbNote.TabIndex = 59
        Me.gbNote.TabStop = False
        '
        'ListRes
        '
        Me.ListRes.BackColor = System.Drawing.Color.White
        Me.ListRes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListRes.Font = New System.Drawing.Font("幼圆", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListRes.Location = New System.Drawing.Point(3, 17)
        Me.ListRes.Name = "ListRes"
        Me.ListRes.Size = New System.Drawing.Size(762, 0)
        Me.ListRes.TabIndex = 0
        Me.ListRes.UseCompatibleStateImageBehavior = False
        Me.ListRes.Visible = False
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 8
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.32258!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 84.67742!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 289.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.txtImg, 3, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.txtLink, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.lblRid, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.txtRes, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.btnRes, 4, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.btnDel, 6, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.btnNew, 5, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(3, 541)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(768, 31)
        Me.TableLayoutPanel14.TabIndex = 60
        '
        'txtImg
        '
        Me.txtImg.AcceptsReturn = True
        Me.txtImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtImg.Location = New System.Drawing.Point(418, 3)
        Me.txtImg.Name = "txtImg"
        Me.txtImg.Size = New System.Drawing.Size(27, 25)
        Me.txtImg.TabIndex = 2
        '
        'txtLink
        '
        Me.txtLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLink.Location = New System.Drawing.Point(129, 3)
        Me.txtLink.Name = "txtLink"
        Me.txtLink.Size = New System.Drawing.Size(280, 25)
        Me.txtLink.TabIndex = 1
        '
        'lblRid
        '
        Me.lblRid.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRid.Location = New System.Drawing.Point(3, 0)
        Me.lblRid.Name = "lblRid"
        Me.lblRid.Size = New System.Drawing.Size(13, 31)
        Me.lblRid.TabIndex = 61
        Me.lblRid.Text = "0"
        Me.lblRid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRid.Visible = False
        '
        'txtRes
        '
        Me.txtRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRes.Location = New System.Drawing.Point(22, 3)
        Me.txtRes.Name = "txtRes"
        Me.txtRes.Size = New System.Drawing.Size(101, 25)
        Me.txtRes.TabIndex = 0
        '
        'btnRes
        '
        Me.btnRes.BackgroundImage = CType(resources.GetObject("btnRes.BackgroundImage"), System.Drawing.Image)
        Me.btnRes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRes.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRes.Location = New System.Drawing.Point(451, 3)
        Me.btnRes.Name = "btnRes"
        Me.btnRes.Size = New System.Drawing.Size(69, 25)
        Me.btnRes.TabIndex = 3
        Me.btnRes.Text = "更新"
        Me.btnRes.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.BackgroundImage = CType(resources.GetObject("btnDel.BackgroundImage"), System.Drawing.Image)
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDel.Location = New System.Drawing.Point(599, 3)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(71, 25)
        Me.btnDel.TabIndex = 62
        Me.btnDel.Text = "删除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.BackgroundImage = My.Resources.bg_btm
        Me.btnNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNew.Location = New System.Drawing.Point(526, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(67, 25)
        Me.btnNew.TabIndex = 63
        Me.btnNew.Text = "新建"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'WBLink
        '
        Me.WBLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WBLink.Location = New System.Drawing.Point(3, 17)
        Me.WBLink.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBLink.Name = "WBLink"
        Me.WBLink.ScriptErrorsSuppressed = True
        Me.WBLink.Size = New System.Drawing.Size(768, 518)
        Me.WBLink.TabIndex = 61
        '
        'FaTabStripItem3
        '
        Me.FaTabStripItem3.CanClose = False
        Me.FaTabStripItem3.Controls.Add(Me.WebLab)
        Me.FaTabStripItem3.IsDrawn = True
        Me.FaTabStripItem3.Name = "FaTabStripItem3"
        Me.FaTabStripItem3.Size = New System.Drawing.Size(774, 523)
        Me.FaTabStripItem3.TabIndex = 2
        Me.FaTabStripItem3.Title = "C.上机演练操作"
        Me.ToolTip1.SetToolTip(Me.FaTabStripItem3, "进入""welberia""网，在线交流讨论答疑。")
        '
        'WebLab
        '
        Me.WebLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebLab.Location = New System.Drawing.Point(0, 0)
        Me.WebLab.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebLab.Name = "WebLab"
        Me.WebLab.Size = New System.Drawing.Size(774, 523)
        Me.WebLab.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.959785!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 95.04021!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1014, 702)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(2, 36)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(2)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer4.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SplitContainer4.Panel2.Controls.Add(Me.TableLayoutPanel12)
        Me.SplitContainer4.Size = New System.Drawing.Size(1010, 664)
        Me.SplitContainer4.SplitterDistance = 225
        Me.SplitContainer4.SplitterWidth = 3
        Me.SplitContainer4.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(225, 664)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.oTv, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 94.51477!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.485232!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(225, 664)
        Me.TableLayoutPanel7.TabIndex = 14
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImage = My.Resources.form03
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnReload, Me.btnExpandAll, Me.btnCollAll, Me.btnHelp, Me.btnMater})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 627)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(225, 37)
        Me.ToolStrip1.TabIndex = 15
        Me.ToolStrip1.Text = "ToolStrip2"
        '
        'btnReload
        '
        Me.btnReload.ForeColor = System.Drawing.Color.White
        Me.btnReload.Image = CType(resources.GetObject("btnReload.Image"), System.Drawing.Image)
        Me.btnReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(36, 34)
        Me.btnReload.Text = "加载"
        Me.btnReload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnExpandAll
        '
        Me.btnExpandAll.ForeColor = System.Drawing.Color.White
        Me.btnExpandAll.Image = CType(resources.GetObject("btnExpandAll.Image"), System.Drawing.Image)
        Me.btnExpandAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExpandAll.Name = "btnExpandAll"
        Me.btnExpandAll.Size = New System.Drawing.Size(36, 34)
        Me.btnExpandAll.Text = "展开"
        Me.btnExpandAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCollAll
        '
        Me.btnCollAll.ForeColor = System.Drawing.Color.White
        Me.btnCollAll.Image = CType(resources.GetObject("btnCollAll.Image"), System.Drawing.Image)
        Me.btnCollAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCollAll.Name = "btnCollAll"
        Me.btnCollAll.Size = New System.Drawing.Size(36, 34)
        Me.btnCollAll.Text = "折叠"
        Me.btnCollAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.ForeColor = System.Drawing.Color.White
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(36, 34)
        Me.btnHelp.Text = "帮助"
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnMater
        '
        Me.btnMater.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMater.Image = CType(resources.GetObject("btnMater.Image"), System.Drawing.Image)
        Me.btnMater.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMater.Name = "btnMater"
        Me.btnMater.Size = New System.Drawing.Size(23, 34)
        Me.btnMater.Text = "生成教材。"
        '
        'oTv
        '
        Me.oTv.AllowDrop = True
        Me.oTv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.oTv.ContextMenuStrip = Me.ContextMenu1
        Me.oTv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.oTv.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.oTv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.oTv.HideSelection = False
        Me.oTv.HotTracking = True
        Me.oTv.ImageIndex = 0
        Me.oTv.ImageList = Me.ImageList4
        Me.oTv.Indent = 17
        Me.oTv.ItemHeight = 18
        Me.oTv.LabelEdit = True
        Me.oTv.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oTv.Location = New System.Drawing.Point(2, 2)
        Me.oTv.Margin = New System.Windows.Forms.Padding(2)
        Me.oTv.Name = "oTv"
        Me.oTv.SelectedImageIndex = 0
        Me.oTv.ShowNodeToolTips = True
        Me.oTv.Size = New System.Drawing.Size(221, 623)
        Me.oTv.Sorted = True
        Me.oTv.TabIndex = 14
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.ToolB, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.FaTabStrip1, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.66265!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.337349!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(782, 664)
        Me.TableLayoutPanel12.TabIndex = 2
        '
        'ToolB
        '
        Me.ToolB.BackgroundImage = My.Resources.form03
        Me.ToolB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPwd, Me.btnNote, Me.btnExport, Me.btnInfo, Me.ToolStripSeparator3, Me.btnSave, Me.ToolStripSeparator4, Me.ToolStripLabel1, Me.txtScore, Me.ToolStripSeparator5, Me.btnStati, Me.btnDoc, Me.ToolStripSeparator2})
        Me.ToolB.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolB.Location = New System.Drawing.Point(0, 627)
        Me.ToolB.Name = "ToolB"
        Me.ToolB.Size = New System.Drawing.Size(782, 37)
        Me.ToolB.TabIndex = 59
        Me.ToolB.Text = "ToolStrip1"
        Me.ToolB.Visible = False
        '
        'btnPwd
        '
        Me.btnPwd.ForeColor = System.Drawing.Color.White
        Me.btnPwd.Image = My.Resources.png_0520
        Me.btnPwd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPwd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPwd.Name = "btnPwd"
        Me.btnPwd.Size = New System.Drawing.Size(92, 34)
        Me.btnPwd.Text = "修改密码"
        Me.btnPwd.ToolTipText = "选择实训课件或项目库文件，文件后缀为 .solrilor 或 .MDE。如果没有，请从我公司获取。"
        '
        'btnNote
        '
        Me.btnNote.Enabled = False
        Me.btnNote.ForeColor = System.Drawing.Color.White
        Me.btnNote.Image = My.Resources.png_0586
        Me.btnNote.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnNote.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNote.Name = "btnNote"
        Me.btnNote.Size = New System.Drawing.Size(92, 34)
        Me.btnNote.Text = "成果交付"
        Me.btnNote.ToolTipText = "输入实训结果内容并保存，比如代码，文档等。支持复制、粘贴功能。"
        '
        'btnExport
        '
        Me.btnExport.ForeColor = System.Drawing.Color.White
        Me.btnExport.Image = My.Resources.png_0048
        Me.btnExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(92, 34)
        Me.btnExport.Text = "提交结果"
        Me.btnExport.ToolTipText = "隐藏窗口并停放到系统托盘中。"
        '
        'btnInfo
        '
        Me.btnInfo.Enabled = False
        Me.btnInfo.ForeColor = System.Drawing.Color.White
        Me.btnInfo.Image = My.Resources.png_0010
        Me.btnInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(92, 34)
        Me.btnInfo.Text = "个人信息"
        Me.btnInfo.ToolTipText = "个人信息简历信息。"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 37)
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Image = My.Resources.png_0814
        Me.btnSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(92, 34)
        Me.btnSave.Text = "保存结果"
        Me.btnSave.ToolTipText = "保存实训学习的内容。比如代码文档等。"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 37)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(49, 34)
        Me.ToolStripLabel1.Text = "得分："
        '
        'txtScore
        '
        Me.txtScore.AcceptsReturn = True
        Me.txtScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtScore.Name = "txtScore"
        Me.txtScore.Size = New System.Drawing.Size(30, 37)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 37)
        '
        'btnStati
        '
        Me.btnStati.ForeColor = System.Drawing.Color.White
        Me.btnStati.Image = My.Resources.png_0216
        Me.btnStati.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnStati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStati.Name = "btnStati"
        Me.btnStati.Size = New System.Drawing.Size(92, 34)
        Me.btnStati.Text = "源码分析"
        Me.btnStati.ToolTipText = "教师专用的源码分析。"
        '
        'btnDoc
        '
        Me.btnDoc.Enabled = False
        Me.btnDoc.ForeColor = System.Drawing.Color.White
        Me.btnDoc.Image = My.Resources.png_0570
        Me.btnDoc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnDoc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDoc.Name = "btnDoc"
        Me.btnDoc.Size = New System.Drawing.Size(92, 34)
        Me.btnDoc.Text = "技能报告"
        Me.btnDoc.ToolTipText = "根据教师评分生成的技能得分报告。"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 37)
        '
        'FaTabStrip1
        '
        Me.FaTabStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FaTabStrip1.Font = New System.Drawing.Font("微软雅黑", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaTabStrip1.Items.AddRange(New FarsiLibrary.Win.FATabStripItem() {Me.FaTabStripItem1, Me.FaTabStripItem2, Me.FaTabStripItem3, Me.FaTabStripItem4, Me.FaTabStripItem5})
        Me.FaTabStrip1.Location = New System.Drawing.Point(3, 3)
        Me.FaTabStrip1.Name = "FaTabStrip1"
        Me.FaTabStrip1.SelectedItem = Me.FaTabStripItem1
        Me.FaTabStrip1.Size = New System.Drawing.Size(776, 596)
        Me.FaTabStrip1.TabIndex = 1
        Me.FaTabStrip1.Text = "FaTabStrip1"
        '
        'FaTabStripItem4
        '
        Me.FaTabStripItem4.CanClose = False
        Me.FaTabStripItem4.Controls.Add(Me.TableLayoutPanel15)
        Me.FaTabStripItem4.IsDrawn = True
        Me.FaTabStripItem4.Name = "FaTabStripItem4"
        Me.FaTabStripItem4.Size = New System.Drawing.Size(774, 575)
        Me.FaTabStripItem4.TabIndex = 3
        Me.FaTabStripItem4.Title = "D.听老师讲解技术"
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.BackColor = System.Drawing.Color.DimGray
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.65891!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.34109!))
        Me.TableLayoutPanel15.Controls.Add(Me.webPoint, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.btnSWF1, 1, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 2
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 93.3913!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.608696!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(774, 575)
        Me.TableLayoutPanel15.TabIndex = 3
        '
        'webPoint
        '
        Me.webPoint.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.webPoint.Enabled = True
        Me.webPoint.Location = New System.Drawing.Point(11, 28)
        Me.webPoint.Name = "webPoint"
        Me.webPoint.OcxState = CType(resources.GetObject("webPoint.OcxState"), System.Windows.Forms.AxHost.State)
        Me.webPoint.Size = New System.Drawing.Size(640, 480)
        Me.webPoint.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 556)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(656, 19)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "在视频图上，按鼠标右键，选择菜单中的【播放】来播放或者停止视频。"
        '
        'btnSWF1
        '
        Me.btnSWF1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnSWF1.Location = New System.Drawing.Point(665, 539)
        Me.btnSWF1.Name = "btnSWF1"
        Me.btnSWF1.Size = New System.Drawing.Size(106, 33)
        Me.btnSWF1.TabIndex = 2
        Me.btnSWF1.Text = "播放"
        Me.btnSWF1.UseVisualStyleBackColor = True
        '
        'FaTabStripItem5
        '
        Me.FaTabStripItem5.CanClose = False
        Me.FaTabStripItem5.Controls.Add(Me.TableLayoutPanel16)
        Me.FaTabStripItem5.IsDrawn = True
        Me.FaTabStripItem5.Name = "FaTabStripItem5"
        Me.FaTabStripItem5.Size = New System.Drawing.Size(774, 575)
        Me.FaTabStripItem5.TabIndex = 4
        Me.FaTabStripItem5.Title = "E.看老师上机操作"
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.BackColor = System.Drawing.Color.DimGray
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 86.04651!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.95349!))
        Me.TableLayoutPanel16.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.btnSWF2, 1, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.webDemo, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label6, 1, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 91.13043!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.869565!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(774, 575)
        Me.TableLayoutPanel16.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(3, 556)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(659, 19)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "在视频图上，按鼠标右键，选择菜单中的【播放】来播放或者停止视频。"
        '
        'btnSWF2
        '
        Me.btnSWF2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnSWF2.Location = New System.Drawing.Point(668, 537)
        Me.btnSWF2.Name = "btnSWF2"
        Me.btnSWF2.Size = New System.Drawing.Size(103, 35)
        Me.btnSWF2.TabIndex = 2
        Me.btnSWF2.Text = "播放"
        Me.btnSWF2.UseVisualStyleBackColor = True
        '
        'webDemo
        '
        Me.webDemo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.webDemo.Enabled = True
        Me.webDemo.Location = New System.Drawing.Point(12, 21)
        Me.webDemo.Name = "webDemo"
        Me.webDemo.OcxState = CType(resources.GetObject("webDemo.OcxState"), System.Windows.Forms.AxHost.State)
        Me.webDemo.Size = New System.Drawing.Size(640, 480)
        Me.webDemo.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.WebBrowser1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 605)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(776, 56)
        Me.Panel3.TabIndex = 60
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(776, 56)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TableLayoutPanel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.51282!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 79.48718!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel11, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel10, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1014, 34)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.26733!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 76.73267!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(201, 28)
        Me.TableLayoutPanel11.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(49, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "学习目标"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 81.02372!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.97628!))
        Me.TableLayoutPanel10.Controls.Add(Me.labTaskName, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lblName, 1, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(210, 3)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(801, 28)
        Me.TableLayoutPanel10.TabIndex = 1
        '
        'labTaskName
        '
        Me.labTaskName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.labTaskName.BackColor = System.Drawing.Color.Transparent
        Me.labTaskName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTaskName.ForeColor = System.Drawing.Color.White
        Me.labTaskName.Location = New System.Drawing.Point(3, 5)
        Me.labTaskName.Name = "labTaskName"
        Me.labTaskName.Size = New System.Drawing.Size(340, 18)
        Me.labTaskName.TabIndex = 2
        Me.labTaskName.Text = "（这里是任务名称）"
        Me.labTaskName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblName.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(651, 2)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(147, 23)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "(学生姓名)"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SplitContainer1.Size = New System.Drawing.Size(150, 100)
        Me.SplitContainer1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(50, 100)
        Me.Panel2.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 94.51477!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.485232!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(50, 100)
        Me.TableLayoutPanel2.TabIndex = 14
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(150, 100)
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TableLayoutPanel5)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TableLayoutPanel6)
        Me.SplitContainer3.Size = New System.Drawing.Size(150, 50)
        Me.SplitContainer3.SplitterDistance = 71
        Me.SplitContainer3.TabIndex = 3
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 95.96542!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 2.014389!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 2.305475!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(69, 48)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 95.67723!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.322767!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(73, 48)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'imgReslistview
        '
        Me.imgReslistview.ImageStream = CType(resources.GetObject("imgReslistview.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgReslistview.TransparentColor = System.Drawing.Color.Transparent
        Me.imgReslistview.Images.SetKeyName(0, "xiangguanjishu.png")
        Me.imgReslistview.Images.SetKeyName(1, "jiaoshijiangjie.png")
        Me.imgReslistview.Images.SetKeyName(2, "shangjishiyan.png")
        Me.imgReslistview.Images.SetKeyName(3, "shiyanzhidao.png")
        Me.imgReslistview.Images.SetKeyName(4, "stop.png")
        '
        'dlgBrw
        '
        Me.dlgBrw.Title = "请选择使用的课件文件。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(665, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 57)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "如果您看不到视频，请联系我们获得完整版。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(668, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 57)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "如果您看不到视频，请联系我们获得完整版。"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1014, 702)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmMain"
        Me.Text = "Java 编程自学软件 2011 版"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenu1.ResumeLayout(False)
        Me.FaTabStripItem1.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.gbTask.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.FaTabStripItem2.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.gbNote.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.FaTabStripItem3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.ToolB.ResumeLayout(False)
        Me.ToolB.PerformLayout()
        CType(Me.FaTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FaTabStrip1.ResumeLayout(False)
        Me.FaTabStripItem4.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        CType(Me.webPoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FaTabStripItem5.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        CType(Me.webDemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuQuiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList4 As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExpandAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCollAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents oTv As System.Windows.Forms.TreeView
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolB As System.Windows.Forms.ToolStrip
    Friend WithEvents btnExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNote As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDoc As System.Windows.Forms.ToolStripButton
    Friend WithEvents FaTabStrip1 As FarsiLibrary.Win.FATabStrip
    Friend WithEvents FaTabStripItem1 As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbTask As System.Windows.Forms.GroupBox
    Friend WithEvents FaTabStripItem2 As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbNote As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnMater As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtImg As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtTaskUrl As System.Windows.Forms.TextBox
    Friend WithEvents txtLink As System.Windows.Forms.TextBox
    Friend WithEvents WebTask As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents imgReslistview As System.Windows.Forms.ImageList
    Friend WithEvents ListRes As System.Windows.Forms.ListView
    Friend WithEvents lblRid As System.Windows.Forms.Label
    Friend WithEvents txtRes As System.Windows.Forms.TextBox
    Friend WithEvents btnRes As System.Windows.Forms.Button
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtScore As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnStati As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBrw As System.Windows.Forms.Button
    Friend WithEvents dlgBrw As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblRes As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labTaskName As System.Windows.Forms.Label
    Friend WithEvents btnPwd As System.Windows.Forms.ToolStripButton
    Friend WithEvents fld As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents WBLink As System.Windows.Forms.WebBrowser
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents FaTabStripItem3 As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents WebLab As System.Windows.Forms.WebBrowser
    Friend WithEvents FaTabStripItem4 As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents FaTabStripItem5 As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents webPoint As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents webDemo As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSWF1 As System.Windows.Forms.Button
    Friend WithEvents btnSWF2 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
