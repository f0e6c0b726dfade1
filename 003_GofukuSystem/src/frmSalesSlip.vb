' Declares the designer half of the sales slip form: its toolbar buttons, input boxes, labels,
' grid and user combo box, plus the private state the form keeps while a slip is being edited.
' Dispose releases the designer's component container before handing off to the base form. The
' state fields cover record locking, entry mode, the current slip key, defaults, running totals
' and lookup tables. They are shared by every method of the partial class, so any other part of
' frmSalesSlip reads and writes the same values.
Imports Npgsql

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSalesSlip
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components stays Nothing when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in any part of this partial class bind to these controls with
    ''' Handles clauses, and rebinding happens automatically when a field is reassigned.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDeleteLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdLineInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblSalesManName As System.Windows.Forms.Label
    Friend WithEvents txtSalesManCode As InputEx.InputEx
    Friend WithEvents lblChageMenberName As System.Windows.Forms.Label
    Friend WithEvents txtChageMenberCode As InputEx.InputEx
    Friend WithEvents lblIntroductionMenberName As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIntroductionMenberCode As InputEx.InputEx
    Friend WithEvents txtRentalEndDate As InputEx.InputEx
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtRentalStartDate As InputEx.InputEx
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLimitDate As InputEx.InputEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUserCode As InputEx.InputEx
    Friend WithEvents txtSalesDate As InputEx.InputEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblEntryMode As System.Windows.Forms.Label
    Friend WithEvents ksgList As EvrenexSolutions.KsGrid.KsGrid
    Friend WithEvents txtSlipCode As InputEx.InputEx
    Friend WithEvents txtOutTax As InputEx.InputEx
    Friend WithEvents txtInTax As InputEx.InputEx
    Friend WithEvents lblInTaxPercent As System.Windows.Forms.Label
    Friend WithEvents lblTaxInTotal As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSlipTotal As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblOutTaxPercent As System.Windows.Forms.Label
    Friend WithEvents cboUserName As System.Windows.Forms.ComboBox
    Friend WithEvents cmdUserEdit As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtMemo1 As InputEx.InputEx
    Friend WithEvents txtMemo2 As InputEx.InputEx
    Friend WithEvents cmdCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEntryDate As System.Windows.Forms.Label

    ''' <summary>
    ''' Being Shared, this one reference is common to every frmSalesSlip instance instead of each
    ''' form having its own.
    ''' </summary>
    Private Shared frmSalesSlipEntry As frmSalesSlip
    Private clsCtl As clsControlEnabel                '項目コントロールクラス
    Private strMessageCaption As String             'メッセージキャプション

    Private Const cntLockTable As String = "T_SalesSlip"     'このフォームでロックを掛けるテーブル
    Private Const cntLockKeyField As String = "SlipCode"        'ロックキー１のフィールド名
    ''' <summary>
    ''' The key's data type is held as the text "String" rather than as a Type, so any code reading
    ''' it compares names.
    ''' </summary>
    Private Const cntLockKeyType As String = "String"      'ロックキー１のフィールドデータタイプ

    ''' <summary>
    ''' Declared with no bounds, the array is Nothing until it is sized with ReDim or assigned.
    ''' </summary>
    Private usrGrid() As clsDataView.usrSplitColumnsTag    '金額・数量一覧定義体
    Private blnDataChanged As Boolean            'DataGridView内のデータに変更が有った場合True
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag '的確な実行順を調整するためのデータグリッドフラグ
    Private clsList As clsDataView      'データビュークラス

    Private clsSearch As clsSearch      'サーチクラス

    Private shtEntryMode As Short           '入力モード
    ''' <summary>
    ''' Typed Object, so the key can be Nothing or any type, and callers must cast before using it.
    ''' </summary>
    Private objPrimaryKey As Object         '伝票コード
    Private usrSlipTotal As basUtility.usrSlipStructureTag 'ヘッダー金額一覧定義体
    Private dteDefultDate As Date           'デフォルト日付
    Private strDefultSection As String      'デフォルト課所コード
    ''' <summary>
    ''' Single keeps only about seven significant digits, and a rate such as 0.08 cannot be stored
    ''' exactly in binary.
    ''' </summary>
    Private sngDefultTaxPercent As Single   '消費税率

    Private Const cntDetailsMax As Integer = 25     '明細の最大行数
    ''' <summary>
    ''' Hashtable keys and values are Object; reading a key that is absent returns Nothing, so
    ''' lookups need a Nothing check before casting.
    ''' </summary>
    Private htSectionName As Hashtable      '課所コードが示す課所名を納めたハッシュテーブル
    ''' <summary>
    ''' Kept apart from htSectionName, so an entry in one table has no matching entry in the other
    ''' unless both are filled.
    ''' </summary>
    Private htSectionPrice As Hashtable     '課所別伝票金額

    Private usrUnit As clsSearch.usrUnitTag             '単位テーブル定義
    Private usrItem As clsSearch.usrItemTag             '商品テーブル定義
    Private usrPlanItem As clsSearch.usrPlanItemTag     '商品テーブル定義
    Private usrSupplier As clsSearch.usrSupplierTag
    Private usrMenber As clsSearch.usrMenberTag         '会員テーブル定義
    Private usrYearPrice As usrYearPriceTag             '年間金額定義体
    Private usrGetItem As usrGetItemTag                 '商品取得定義体

End Class
