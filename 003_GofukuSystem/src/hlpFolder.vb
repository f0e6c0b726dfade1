''' <summary>
''' Names three tree images (closed folder, opened folder, file), while FolderProperty holds a
''' folder's size and counts.
''' </summary>
Public Enum ItemImage
    ClosedFolder
    OpenedFolder
    File
End Enum
Public Structure FolderProperty
    '////////////////////////////////////////////////////////////
    'フォルダのプロパティデータを格納します
    '////////////////////////////////////////////////////////////
    Public Size As Long
    Public FileCount As Long
    Public FolderCount As Long
End Structure
