<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserPicture
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserPicture))
        Me.tvFolders = New System.Windows.Forms.TreeView()
        Me.cmsFolder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmdFolderAppend = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdFolderDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdFolderRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.lvFile = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.cmsFile = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmdFileAppend = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdFileDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdFileRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkDetail = New System.Windows.Forms.CheckBox()
        Me.ilThumbnailList = New System.Windows.Forms.ImageList(Me.components)
        Me.cmsFolder.SuspendLayout()
        Me.cmsFile.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tvFolders
        '
        Me.tvFolders.AllowDrop = True
        Me.tvFolders.ContextMenuStrip = Me.cmsFolder
        Me.tvFolders.Dock = System.Windows.Forms.DockStyle.Left
        Me.tvFolders.ImageIndex = 0
        Me.tvFolders.ImageList = Me.ImageList1
        Me.tvFolders.Location = New System.Drawing.Point(0, 0)
        Me.tvFolders.Name = "tvFolders"
        Me.tvFolders.SelectedImageIndex = 0
        Me.tvFolders.Size = New System.Drawing.Size(224, 318)
        Me.tvFolders.TabIndex = 0
        '
        'cmsFolder
        '
        Me.cmsFolder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdFolderAppend, Me.cmdFolderDelete, Me.cmdFolderRename})
        Me.cmsFolder.Name = "ContextMenuStrip1"
        Me.cmsFolder.Size = New System.Drawing.Size(161, 70)
        '
        'cmdFolderAppend
        '
        Me.cmdFolderAppend.Image = CType(resources.GetObject("cmdFolderAppend.Image"), System.Drawing.Image)
        Me.cmdFolderAppend.Name = "cmdFolderAppend"
        Me.cmdFolderAppend.Size = New System.Drawing.Size(160, 22)
        Me.cmdFolderAppend.Text = "フォルダー追加"
        '
        'cmdFolderDelete
        '
        Me.cmdFolderDelete.Image = CType(resources.GetObject("cmdFolderDelete.Image"), System.Drawing.Image)
        Me.cmdFolderDelete.Name = "cmdFolderDelete"
        Me.cmdFolderDelete.Size = New System.Drawing.Size(160, 22)
        Me.cmdFolderDelete.Text = "フォルダー削除"
        '
        'cmdFolderRename
        '
        Me.cmdFolderRename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdFolderRename.Name = "cmdFolderRename"
        Me.cmdFolderRename.Size = New System.Drawing.Size(160, 22)
        Me.cmdFolderRename.Text = "名前の変更"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(224, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(10, 318)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'lvFile
        '
        Me.lvFile.AllowDrop = True
        Me.lvFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvFile.ContextMenuStrip = Me.cmsFile
        Me.lvFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvFile.Location = New System.Drawing.Point(234, 24)
        Me.lvFile.Name = "lvFile"
        Me.lvFile.Size = New System.Drawing.Size(532, 294)
        Me.lvFile.SmallImageList = Me.ImageList1
        Me.lvFile.TabIndex = 4
        Me.lvFile.UseCompatibleStateImageBehavior = False
        Me.lvFile.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "名前"
        Me.ColumnHeader1.Width = 229
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "サイズ"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 89
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "日付"
        Me.ColumnHeader3.Width = 128
        '
        'cmsFile
        '
        Me.cmsFile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdFileAppend, Me.cmdFileDelete, Me.cmdFileRename})
        Me.cmsFile.Name = "ContextMenuStrip1"
        Me.cmsFile.Size = New System.Drawing.Size(149, 70)
        '
        'cmdFileAppend
        '
        Me.cmdFileAppend.Image = CType(resources.GetObject("cmdFileAppend.Image"), System.Drawing.Image)
        Me.cmdFileAppend.Name = "cmdFileAppend"
        Me.cmdFileAppend.Size = New System.Drawing.Size(148, 22)
        Me.cmdFileAppend.Text = "ファイル追加"
        '
        'cmdFileDelete
        '
        Me.cmdFileDelete.Image = CType(resources.GetObject("cmdFileDelete.Image"), System.Drawing.Image)
        Me.cmdFileDelete.Name = "cmdFileDelete"
        Me.cmdFileDelete.Size = New System.Drawing.Size(148, 22)
        Me.cmdFileDelete.Text = "ファイル削除"
        '
        'cmdFileRename
        '
        Me.cmdFileRename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdFileRename.Name = "cmdFileRename"
        Me.cmdFileRename.Size = New System.Drawing.Size(148, 22)
        Me.cmdFileRename.Text = "名前の変更"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkDetail)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(234, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(532, 24)
        Me.Panel1.TabIndex = 5
        '
        'chkDetail
        '
        Me.chkDetail.Location = New System.Drawing.Point(0, 0)
        Me.chkDetail.Name = "chkDetail"
        Me.chkDetail.Size = New System.Drawing.Size(132, 24)
        Me.chkDetail.TabIndex = 4
        Me.chkDetail.Text = "サムネイル表示する"
        Me.chkDetail.UseVisualStyleBackColor = True
        '
        'ilThumbnailList
        '
        Me.ilThumbnailList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ilThumbnailList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilThumbnailList.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmUserPicture
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 15)
        Me.ClientSize = New System.Drawing.Size(766, 318)
        Me.Controls.Add(Me.lvFile)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.tvFolders)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MinimizeBox = False
        Me.Name = "frmUserPicture"
        Me.Text = "写真一覧"
        Me.cmsFolder.ResumeLayout(False)
        Me.cmsFile.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tvFolders As System.Windows.Forms.TreeView
    Friend WithEvents chkDetail As System.Windows.Forms.CheckBox
    Friend WithEvents ilThumbnailList As System.Windows.Forms.ImageList
    Friend WithEvents cmsFolder As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmdFolderAppend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFolderDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFolderRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsFile As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmdFileAppend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFileDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFileRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lvFile As System.Windows.Forms.ListView
End Class
