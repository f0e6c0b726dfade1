''' <summary>
''' Lets the user browse and manage a per-customer picture folder. At load, the root path is built
''' from usrEnviron(2).strValue plus the key passed in the form's Tag, created if absent, and shown
''' as the only tree root. Because the root node's text is a full path, each node's FullPath is a
''' real directory path, and every handler joins it with a file or folder name. Selecting a node
''' loads its subfolders and fills the list view with the folder's non-hidden files, as plain rows
''' or as 100×80 thumbnails when chkDetail is checked. Buttons and drag-and-drop copy, move, rename
''' and delete items, reading new names from Me.Tag after each input dialog, while blnDrag lets a
''' drag hover move the selection without relisting.
''' </summary>
Public Class frmUserPicture

    ''' <summary>
    ''' Set from Me.Tag at load; it names the customer's subfolder under the picture root.
    ''' </summary>
    Private objPrimaryKey As Object
    Private strMessageCaption As String = "顧客写真"

    ''' <summary>
    ''' Customer picture root, which is also the text of the single root node, so it is compared
    ''' with node text and FullPath to keep the root from being renamed or deleted.
    ''' </summary>
    Private strPicPath As String
    ''' <summary>
    ''' True only while DragOver changes the selection, so AfterSelect skips loading and listing
    ''' during the hover.
    ''' </summary>
    Private blnDrag As Boolean = False

    ''' <summary>
    ''' Starting folder of the file-add dialog; replaced by the folder of the last file picked so
    ''' the next dialog opens there.
    ''' </summary>
    Private strInitialDirectory As String = "c:\"

    ''' <summary>
    ''' Replaces the whole tree with one root node whose text is the given full path; image indexes
    ''' 0 and 1 are the normal and selected icons, and subfolders are added later when the node is
    ''' selected.
    ''' </summary>
    Private Sub subShowRootNodes(ByVal strDefaulFolder As String)

        tvFolders.Nodes.Clear()

        Dim NewRootNode As New TreeNode(strDefaulFolder, 0, 1)

        tvFolders.Nodes.Add(NewRootNode)

    End Sub
    ''' <summary>
    ''' Adds one child node per direct subdirectory of the node's folder, one level only, since
    ''' deeper levels load as each child is selected. Any error, such as a denied or vanished
    ''' folder, leaves the node with whatever children were added before it.
    ''' </summary>
    Private Sub subAddSubNodes(ByVal ParentNode As TreeNode)

        Try
            Dim ParentDir As New System.IO.DirectoryInfo(ParentNode.FullPath + "\")

            For Each ChildDir As System.IO.DirectoryInfo In ParentDir.GetDirectories

                Dim NewSubNode As New TreeNode(ChildDir.Name, 0, 1)

                ParentNode.Nodes.Add(NewSubNode)

            Next

        Catch ex As Exception
            ' Eat exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns a new w×h bitmap with the image scaled to fit inside it, aspect ratio kept, centred
    ''' on white; the caller disposes both the source and the result. For a 400×200 image into
    ''' 100×80: rw = 0.25, rh = 0.4, r = 0.25, so it is drawn 100×50 at (0, 15).
    ''' </summary>
    Public Function createThumbnail(ByVal image As System.Drawing.Image, ByVal w As Integer, ByVal h As Integer) As System.Drawing.Image

        'サムネイルの作成
        Dim canvas As New System.Drawing.Bitmap(w, h)
        Dim graphic As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(canvas)

        '背景を白で塗りつぶす
        Using brush As New System.Drawing.SolidBrush(System.Drawing.Color.White)
            graphic.FillRectangle(brush, 0, 0, w, h)
        End Using

        ' 画像の縮小率を計算する
        Dim rw As Double = CDbl(w) / CDbl(image.Width)
        Dim rh As Double = CDbl(h) / CDbl(image.Height)

        ' 小さい方の縮小率に合せる
        Dim r As Double = System.Math.Min(rw, rh)

        ' 画像の表示サイズを計算する 
        Dim dw As Integer = CInt(System.Math.Round(image.Width * r))
        Dim dh As Integer = CInt(System.Math.Round(image.Height * r))

        ' 画像をキャンバスの真ん中に描画する 
        graphic.DrawImage(image, (w - dw) \ 2, (h - dh) \ 2, dw, dh)

        graphic.Dispose()

        Return canvas
    End Function
    ''' <summary>
    ''' Returns True when the Hidden bit is set, whatever other attributes the file has; a missing
    ''' file makes GetAttributes throw to the caller.
    ''' </summary>
    Private Function subIsHiddenAttributes(ByVal strFileName As String) As Boolean

        Dim FileAttribute As IO.FileAttributes = System.IO.File.GetAttributes(strFileName)

        ' 隠しファイルか調べる
        Return (FileAttribute And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden

    End Function
    ''' <summary>
    ''' Rebuilds the list view with the folder's non-hidden files, each row holding name, size in
    ''' whole KB and last write time. With chkDetail checked each row also gets a thumbnail in
    ''' ilThumbnailList, whose image index must equal the row's position.
    ''' </summary>
    Private Sub subListFolderItems(ByVal FolderPath As String)


        Dim NewDir As New System.IO.DirectoryInfo(FolderPath + "\")
        Dim NewItem As ListViewItem

        ' Repainting is suspended while every row is replaced, and resumed by EndUpdate at the
        ' end.
        lvFile.BeginUpdate()

        ' Clear out all the current items
        lvFile.Items.Clear()

        If chkDetail.Checked Then

            Dim objImage As Image
            Dim objCanvas1 As Image

            ilThumbnailList.Images.Clear()
            lvFile.SmallImageList = ilThumbnailList
            ' The 100×80 size matches the thumbnails createThumbnail is asked for below, so they
            ' are shown at their drawn size.
            ilThumbnailList.ImageSize = New Size(100, 80)
            ' The list copies each image as it is added only once its handle exists (on Windows the
            ' ListView creates it); Mono creates it here, so the thumbnails can be disposed below.
            Dim hThumbnailList As IntPtr = ilThumbnailList.Handle
            ' Next image index; it advances only for files that get a row, so hidden files leave
            ' no gap between rows and images.
            Dim s As Short = 0

            For Each ChildFile As System.IO.FileInfo In NewDir.GetFiles
                If subIsHiddenAttributes(FolderPath + "\" + ChildFile.Name) = False Then
                    Try
                        ' Reading all bytes into a memory stream leaves no hold on the file
                        ' itself, so it can still be moved, renamed or deleted from this form.
                        objImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(FolderPath + "\" + ChildFile.Name)))
                    Catch ex As Exception
                        ' A file that can't be loaded as an image, such as a non-image, gets the
                        ' error picture instead, so the index stays in step. The bytes are read
                        ' through IO.File, whose paths Mono maps (Image.FromFile's are not).
                        objImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(strApplicationDataFolder + "\ErrorImage.png")))
                    End Try
                    objCanvas1 = createThumbnail(objImage, 100, 80)
                    ilThumbnailList.Images.Add(objCanvas1)
                    NewItem = New ListViewItem(ChildFile.Name, s)
                    ' Sizes are truncated to whole kilobytes, so a 1,500-byte file shows "1 KB"
                    ' and any file under 1,024 bytes shows "0 KB".
                    NewItem.SubItems.Add(Format(ChildFile.Length \ 1024, "#,0") & " KB")
                    NewItem.SubItems.Add(CStr(ChildFile.LastWriteTime))
                    ' Add the ListViewItem to the ListView
                    lvFile.Items.Add(NewItem)

                    ' The images are not kept once the thumbnail is drawn.
                    objImage.Dispose()
                    objCanvas1.Dispose()
                    s += 1
                End If
            Next

        Else
            ' Plain mode uses the fixed ImageList1 and adds rows with no image index.
            lvFile.SmallImageList = ImageList1
            For Each ChildFile As System.IO.FileInfo In NewDir.GetFiles
                If subIsHiddenAttributes(FolderPath + "\" + ChildFile.Name) = False Then
                    NewItem = New ListViewItem(ChildFile.Name)
                    NewItem.SubItems.Add(Format(ChildFile.Length \ 1024, "#,0") & " KB")
                    NewItem.SubItems.Add(CStr(ChildFile.LastWriteTime))
                    ' Add the ListViewItem to the ListView
                    lvFile.Items.Add(NewItem)
                End If
            Next
        End If

        lvFile.EndUpdate()


    End Sub

    Private Sub frmUserPicture_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Tag holds the customer key only at this point; later the input dialogs' results are
        ' read from the same Tag.
        objPrimaryKey = Me.Tag
        ' The key is appended directly to the setting's text with no separator added.
        strPicPath = usrEnviron(2).strValue & objPrimaryKey
        lvFile.Items.Clear()
        Try


            If System.IO.Directory.Exists(strPicPath) = False Then
                System.IO.Directory.CreateDirectory(strPicPath)
            End If

        Catch ex As Exception
            ' A failure to create the folder is reported and the form is closed.
            MessageBox.Show(ex.Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try

        subShowRootNodes(strPicPath)

    End Sub

    Private Sub tvFolders_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvFolders.AfterSelect

        ' Selection changes made by DragOver during a hover return here at once, so no listing
        ' happens while the pointer crosses folders.
        If blnDrag Then
            Exit Sub
        End If
        ' Check to see if there are any sub folders before
        ' calling subAddSubNodes
        If e.Node.GetNodeCount(False) = 0 Then
            subAddSubNodes(e.Node)
        End If

        subListFolderItems(e.Node.FullPath)
        ' Expands every loaded node, not just the selected one.
        tvFolders.ExpandAll()

    End Sub
    ''' <summary>
    ''' Relists the selected folder in the newly chosen mode; with no selection there is nothing to
    ''' list.
    ''' </summary>
    Private Sub chkDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDetail.CheckedChanged

        If tvFolders.SelectedNode Is Nothing Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Lets the wait cursor paint before the possibly slow thumbnail pass.
        My.Application.DoEvents()
        subListFolderItems(tvFolders.SelectedNode.FullPath)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Starts a drag from the list view with the first selected file's full path as file-drop data,
    ''' allowing copy or move; a drop on the tree lands in whichever folder DragOver left selected.
    ''' </summary>
    Private Sub TreeView1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvFile.ItemDrag

        Dim objDataObject As DataObject, allowedEffect As DragDropEffects

        Dim filesToDrag(0) As String

        filesToDrag(0) = tvFolders.SelectedNode.FullPath + "\" + lvFile.SelectedItems(0).Text

        ' Give data to Drop target
        objDataObject = New DataObject(DataFormats.FileDrop, filesToDrag)

        ' allow either a copy or a move action
        allowedEffect = DragDropEffects.Copy Or DragDropEffects.Move

        ' Start Drag Operation
        lvFile.DoDragDrop(objDataObject, allowedEffect)

    End Sub
    'Return Path from the current Node
    Private Function GetPathFromNode(ByVal node As ListViewItem) As String
        If node Is Nothing Then
            Return node.Text
        End If
        Return IO.Path.Combine(GetPathFromNode(node), node.Text)
    End Function
    ''' <summary>
    ''' Copies or moves every dropped file into the selected folder, which DragOver set to the node
    ''' under the pointer. Move is used when the effect includes it, otherwise Copy without
    ''' overwriting; each file's failure, such as a name already taken, is shown and the loop goes
    ''' on with the next file.
    ''' </summary>
    Private Sub tvFolders_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvFolders.DragDrop
        'ファイルコピー
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, True), String())
            Dim fn As String
            If ((e.Effect And DragDropEffects.Move) <> DragDropEffects.Move) AndAlso ((e.Effect And DragDropEffects.Copy) <> DragDropEffects.Copy) Then Return 'sanity check

            For i As Short = 0 To files.Length - 1
                fn = tvFolders.SelectedNode.FullPath & "\" & IO.Path.GetFileName(files(i))
                Try
                    If (e.Effect And DragDropEffects.Move) = DragDropEffects.Move Then
                        IO.File.Move(files(i), fn)
                    Else
                        IO.File.Copy(files(i), fn, False)
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next
        End If
        ' The list is refreshed to show the drop folder.
        subListFolderItems(tvFolders.SelectedNode.FullPath)

    End Sub

    ''' <summary>
    ''' Picks the effect while dragging over the tree: Copy when Ctrl (key state bit 8) is held and
    ''' the source allows it, else Move when allowed, else none. With an effect chosen, the node
    ''' under the pointer becomes the selection with blnDrag set, and empty space under the pointer
    ''' refuses the drop.
    ''' </summary>
    Private Sub tvFolders_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvFolders.DragOver


        'サブフォルダ、ファイルが移動またはコピー対象か
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            If (e.KeyState And 8) = 8 And (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else : e.Effect = DragDropEffects.None
            End If
        Else : e.Effect = DragDropEffects.None
        End If

        '移動先と移動元が違うとき
        If e.Effect <> DragDropEffects.None Then
            Dim myTree As TreeView = CType(sender, TreeView)
            ' e.X and e.Y are screen coordinates, so they are converted to the tree's client area
            ' before hit testing.
            Dim nodDragTarget As TreeNode = myTree.GetNodeAt(myTree.PointToClient(New Point(e.X, e.Y)))
            Dim sData As String = e.Data.GetData(DataFormats.FileDrop)(0)
            If Not (nodDragTarget Is Nothing) Then
                If Not (nodDragTarget.IsSelected) Then
                    blnDrag = True
                    myTree.SelectedNode = nodDragTarget
                    blnDrag = False
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub

    Private Sub tvFolders_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvFolders.DragLeave
        ' The hover may have moved the selection, so the list follows the selected folder.
        If Not (tvFolders.SelectedNode Is Nothing) Then
            subListFolderItems(tvFolders.SelectedNode.FullPath)
        End If
    End Sub

    ''' <summary>
    ''' Opens the first selected file with its associated program through the shell; any failure,
    ''' including no selected item, is shown instead of thrown.
    ''' </summary>
    Private Sub lvFile_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFile.DoubleClick

        Try

            Dim strFile As String = tvFolders.SelectedNode.FullPath & "\" & lvFile.SelectedItems(0).Text
            System.Diagnostics.Process.Start(strFile)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Key state bit 8 is the Ctrl key.
    ''' </summary>
    Private Sub lvFile_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvFile.DragEnter

        ' Look for the file named format, and if it's found, 
        ' specify that data will be copied from the drag source.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            ' If this is a copy, specify it as the 
            ' allowed effect Otherwise, specify that the 
            ' file is to be moved
            If (e.KeyState And 8) = 8 Then
                e.Effect = DragDropEffects.Copy
            Else : e.Effect = DragDropEffects.Move
            End If
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Same copy-or-move loop as tvFolders_DragDrop, with the selected tree folder as destination,
    ''' so files dropped on the list land in the folder being shown.
    ''' </summary>
    Private Sub lvFile_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvFile.DragDrop

        'ファイルコピー
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            If e.Data.GetDataPresent(DataFormats.FileDrop) Then

                Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, True), String())
                Dim fn As String
                If ((e.Effect And DragDropEffects.Move) <> DragDropEffects.Move) AndAlso ((e.Effect And DragDropEffects.Copy) <> DragDropEffects.Copy) Then Return 'sanity check

                For i As Short = 0 To files.Length - 1
                    fn = tvFolders.SelectedNode.FullPath & "\" & IO.Path.GetFileName(files(i))
                    Try
                        If (e.Effect And DragDropEffects.Move) = DragDropEffects.Move Then
                            IO.File.Move(files(i), fn)
                        Else
                            IO.File.Copy(files(i), fn, False)
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Next
            End If

            subListFolderItems(tvFolders.SelectedNode.FullPath)

        End If

    End Sub

    ''' <summary>
    ''' Creates a subfolder named by the user under the selected folder, then reloads the tree
    ''' around it. An empty name stops, and a name that fncInvalidFileNameCheck flags is refused
    ''' with a message.
    ''' </summary>
    Private Sub cmdFolderAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFolderAppend.Click


        Dim strCreatePath As String
        Dim strErr As String
        If tvFolders.SelectedNode Is Nothing Then
            Exit Sub
        End If

        Using frm As New frmInputBox

            With frm
                .Caption = "フォルダーの追加"
                .Message = "追加するフォルダー名を入力して下さい"
                .InputMode = InputEx.InputEx.eInputMode.HANKAKU
                .InputLength = 100
                .InputDefaultValue = ""
                .InputIMEMode = System.Windows.Forms.ImeMode.Hiragana
                .ShowDialog(Me)
            End With
        End Using
        ' The entered name is read back from Me.Tag after the dialog closes; empty means nothing
        ' was entered.
        If Me.Tag.ToString.Length = 0 Then
            Exit Sub
        End If

        If fncInvalidFileNameCheck(Me.Tag) = True Then
            MessageBox.Show("不適切な文字が含まれています", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        strCreatePath = tvFolders.SelectedNode.FullPath & "\" & Me.Tag
        ' CreateDirectory does nothing if the folder already exists, so a duplicate name raises no
        ' error.
        Call IO.Directory.CreateDirectory(strCreatePath)

        ' Dropping a trailing "\" lets the root path compare equal to the root node's FullPath
        ' below.
        If strPicPath.Last = "\" Then
            strPicPath = strPicPath.Substring(0, strPicPath.Length - 1)
        End If

        ' A non-empty result from the access-rule step is shown; the new folder stays either way.
        strErr = fncDirectoryAccessRuleSet(strCreatePath)
        If strErr.Length <> 0 Then MsgBox(strErr, , "フォルダーの追加")

        ' When the root itself was the parent, the tree is rebuilt from one fresh root node;
        ' otherwise only the selected node's children are reloaded.
        If strPicPath = tvFolders.SelectedNode.FullPath Then
            tvFolders.Nodes.Clear()
            subShowRootNodes(strPicPath)
        Else
            tvFolders.SelectedNode.Nodes.Clear()
            subAddSubNodes(tvFolders.SelectedNode)

        End If

    End Sub

    ''' <summary>
    ''' Sends the selected folder and its contents to the recycle bin after a Yes, then drops its
    ''' node; the root node, whose text equals strPicPath, is not offered for deletion.
    ''' </summary>
    Private Sub cmdFolderDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFolderDelete.Click

        If tvFolders.SelectedNode Is Nothing Then
            Exit Sub
        End If
        If tvFolders.SelectedNode.Text = strPicPath Then
            Exit Sub
        End If
        If MessageBox.Show(tvFolders.SelectedNode.Text & "フォルダーを削除します。よろしいですか", strMessageCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' With UICancelOption.DoNothing a cancelled shell dialog raises no exception.
            My.Computer.FileSystem.DeleteDirectory(tvFolders.SelectedNode.FullPath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.DoNothing)
            tvFolders.SelectedNode.Remove()
        End If

    End Sub

    ''' <summary>
    ''' Renames the selected folder to the name read from Me.Tag; the root is excluded the same way
    ''' as in delete.
    ''' </summary>
    Private Sub cmdFolderRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFolderRename.Click

        If tvFolders.SelectedNode Is Nothing Then
            Exit Sub
        End If
        If tvFolders.SelectedNode.Text = strPicPath Then
            Exit Sub
        End If

        Using frm As New frmInputBox

            With frm
                .Caption = "フォルダー名変更"
                .Message = "新しいフォルダー名を入力して下さい"
                .InputMode = InputEx.InputEx.eInputMode.HANKAKU
                .InputLength = 100
                .InputDefaultValue = ""
                .ShowDialog(Me)
            End With
        End Using
        If Me.Tag.ToString.Length = 0 Then
            Exit Sub
        End If

        Dim strFolderPath As String = tvFolders.SelectedNode.FullPath
        ' The last path part is replaced and the path rebuilt, dropping empty parts but keeping a
        ' leading "\\". For example,
        ' "C:\pic\123\old" with "new" becomes "C:\pic\123\new\".
        Dim d() As String = Split(strFolderPath, "\")
        d(d.Length - 1) = Me.Tag

        Dim strNewName As String = If(strFolderPath.StartsWith("\\"), "\\", "")
        Dim I As Short
        For I = 0 To d.Length - 1
            If d(I).Length <> 0 Then strNewName = strNewName & d(I) & "\"
        Next

        Try
            IO.Directory.Move(tvFolders.SelectedNode.FullPath, strNewName)
            ' On success only the node's text changes, and its loaded children stay under it.
            tvFolders.SelectedNode.Text = Me.Tag
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Copies one chosen file into the selected folder, refusing to overwrite an existing file of
    ''' the same name, then relists the folder.
    ''' </summary>
    Private Sub cmdFileAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileAppend.Click


        If tvFolders.SelectedNode Is Nothing Then
            Exit Sub
        End If

        Dim objOpenFile As New OpenFileDialog()

        objOpenFile.FileName = ""
        objOpenFile.InitialDirectory = strInitialDirectory

        objOpenFile.Filter = "画像ファイル|*.gif;*.jpg;*.png|すべてのファイル|*.*"
        objOpenFile.FilterIndex = 0
        objOpenFile.Title = "インポートファイルを選択してください"

        '[ファイル名]に表示されるパスの復元
        objOpenFile.RestoreDirectory = True

        '指定ファイルが存在しない場合に警告するかどうか
        objOpenFile.CheckFileExists = True
        objOpenFile.CheckPathExists = True

        If objOpenFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim strDestFile As String = tvFolders.SelectedNode.FullPath + "\" + System.IO.Path.GetFileName(objOpenFile.FileName)

            ' Remembered before the copy, so the next dialog opens in this folder even if the copy
            ' fails.
            strInitialDirectory = System.IO.Path.GetDirectoryName(objOpenFile.FileName)

            Try
                ' The two-argument Copy throws when the destination exists, and the message is
                ' shown.
                IO.File.Copy(objOpenFile.FileName, strDestFile)
                subListFolderItems(tvFolders.SelectedNode.FullPath)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Sends the first selected file to the recycle bin after a Yes and removes its row without
    ''' relisting the folder.
    ''' </summary>
    Private Sub cmdFileDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileDelete.Click


        If lvFile.SelectedItems.Count < 1 Then
            Exit Sub
        End If

        If MessageBox.Show(lvFile.SelectedItems(0).Text & "を削除します。よろしいですか", strMessageCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim strPathFile As String = tvFolders.SelectedNode.FullPath & "\" & lvFile.SelectedItems(0).Text
            My.Computer.FileSystem.DeleteFile(strPathFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            lvFile.SelectedItems(0).Remove()
        End If


    End Sub


    ''' <summary>
    ''' Renames the first selected file within the current folder to the name read from Me.Tag; the
    ''' row's text is updated in place instead of relisting.
    ''' </summary>
    Private Sub cmdFileRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileRename.Click

        If lvFile.SelectedItems.Count < 1 Then
            Exit Sub
        End If


        Using frm As New frmInputBox

            With frm
                .Caption = "ファイル名変更"
                .Message = "新しいファイル名を入力して下さい"
                .InputMode = InputEx.InputEx.eInputMode.HANKAKU
                .InputIMEMode = System.Windows.Forms.ImeMode.Hiragana
                .InputLength = 100
                .InputDefaultValue = ""
                .ShowDialog(Me)
            End With
        End Using
        If Me.Tag.ToString.Length = 0 Then
            Exit Sub
        End If

        Dim newName As String
        Dim strPathFile As String = tvFolders.SelectedNode.FullPath & "\" & lvFile.SelectedItems(0).Text
        newName = tvFolders.SelectedNode.FullPath & "\" & Me.Tag
        Try
            ' File.Move throws when a file of the new name already exists, and the message is
            ' shown without changing the row.
            IO.File.Move(strPathFile, newName)
            lvFile.SelectedItems(0).Text = Me.Tag
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub
End Class
