' Runs the measurement-entry form. On load it splits its Tag into process name, primary key and
' customer index, then fills four group boxes of fifteen gauge rows each from the shared layout
' settings and the chosen customer's stored point and size strings. Key presses and combo changes
' set blnDataChanged. On closing, the form rebuilds those strings from the controls only when that
' flag is set, then reports the flag to its owner through Owner.Tag. Printing opens
' frmUserGagePrint modally and reads the user's choice back from this form's own Tag afterwards.
Imports System.Drawing.Printing
Partial Public Class frmUserGage
    Inherits System.Windows.Forms.Form

    '内部変数-----------------------------------------------------------------

    Private Sub subControlInit()
        '各欄のキャプションをセット
        Me.lblCaption1.Text = usrGage.strCaption1
        Me.lblCaption2.Text = usrGage.strCaption2
        Me.lblCaption3.Text = usrGage.strCaption3
        Me.lblCaption4.Text = usrGage.strCaption4

        ' Controls are numbered with a stride of 20 per group box (1-15, 21-35, 41-55, 61-75),
        ' while stored data uses a stride of 15, so the same gauge row has two different numbers.
        Dim gbo As GroupBox
        Dim strName1, strInput As String
        Dim strClass As String
        Dim lblName As Label
        Dim cboClass As ComboBox
        Dim txtGage As TextBox


        '顧客名をタイトルバーにセットし、各欄の寸法データを取得しコントロールにセット
        For intIndex As Short = 0 To 3
            ' The loop only produces indexes 0-3, so gbo and the three layout strings are assigned
            ' on every pass before they are used.
            Select Case intIndex
                Case 0
                    gbo = Me.GroupBox1
                    strName1 = usrGage.strName1
                    strInput = usrGage.strInput1
                    strClass = usrGage.strClass1
                Case 1
                    gbo = Me.GroupBox2
                    strName1 = usrGage.strName2
                    strInput = usrGage.strInput2
                    strClass = usrGage.strClass2
                Case 2
                    gbo = Me.GroupBox3
                    strName1 = usrGage.strName3
                    strInput = usrGage.strInput3
                    strClass = usrGage.strClass3
                Case 3
                    gbo = Me.GroupBox4
                    strName1 = usrGage.strName4
                    strInput = usrGage.strInput4
                    strClass = usrGage.strClass4
            End Select

            Dim strPoint As String
            Dim strSize As String

            ' Any process name other than 固定客 selects the new-customer array; the title and
            ' comment are set the same way on each of the four passes.
            If strProcessName = "固定客" Then       '固定客の場合
                Me.Text = usrUserMenber(shtUserIndex).strUserName & "寸法登録"
                strPoint = usrUserMenber(shtUserIndex).strGagePoint
                strSize = usrUserMenber(shtUserIndex).strGageSize
                Me.txtGageComment.inpExValue = usrUserMenber(shtUserIndex).strGageComment
            Else                                 '新規客の場合
                Me.Text = usrNewUserMenber(shtUserIndex).strUserName & "寸法登録"
                strPoint = usrNewUserMenber(shtUserIndex).strGagePoint
                strSize = usrNewUserMenber(shtUserIndex).strGageSize
                Me.txtGageComment.inpExValue = usrNewUserMenber(shtUserIndex).strGageComment
            End If


            For intGageIdx As Short = 1 To 15
                ' For example, group 2 row 3 looks up lblName43, cboClass43 and txtGage43, which
                ' must exist inside that group box.
                lblName = TryCast(gbo.Controls("lblName" & intIndex * 20 + intGageIdx), Label)
                cboClass = TryCast(gbo.Controls("cboClass" & intIndex * 20 + intGageIdx), ComboBox)
                txtGage = TryCast(gbo.Controls("txtGage" & intIndex * 20 + intGageIdx), TextBox)

                '入力中かを見る
                Select Case fncStringSeparateValueGet(intGageIdx, 1, strInput)
                    ' A row is shown only when its one-character input flag in the layout string
                    ' is "1"; otherwise its label, combo and text box are hidden, and
                    ' subMasterUpDate then stores that row as blank.
                    Case "1"          '入力中の場合
                        'ラベル
                        lblName.Text = fncStringSeparateValueGet(intGageIdx, 10, strName1)
                        'コンボボックス
                        Select Case fncStringSeparateValueGet(intGageIdx, 1, strClass)
                            ' Class 1-3 picks which list fills the combo; the stored point is read
                            ' as a one-character slot at position intIndex*15+intGageIdx (group 2
                            ' row 3 gives slot 33) and converted to display text by the matching
                            ' function.
                            Case "1"          '型紙
                                basKataSeComboSet(cboClass)
                                cboClass.Text = fncKataSeStringGet(fncStringSeparateValueGet(CShort(intIndex * 15 + intGageIdx), 1, strPoint))
                            Case "2"          '広巾・バチ広
                                basHiroBachiComboSet(cboClass)
                                cboClass.Text = fncHiroBachiStringGet(fncStringSeparateValueGet(CShort(intIndex * 15 + intGageIdx), 1, strPoint))
                            Case "3"          '腹幅・幅
                                basFutuGenrokuComboSet(cboClass)
                                cboClass.Text = fncFutuGenrokuStringGet(fncStringSeparateValueGet(CShort(intIndex * 15 + intGageIdx), 1, strPoint))
                            Case Else
                                cboClass.Visible = False
                        End Select
                        'テキスト
                        txtGage.Text = fncStringSeparateValueGet(CShort(intIndex * 15 + intGageIdx), 6, strSize)
                    Case Else         '入力中でない
                        'すべて表示しない
                        lblName.Visible = False
                        cboClass.Visible = False
                        txtGage.Visible = False
                End Select
            Next

        Next

    End Sub
    ''' <summary>
    ''' Rebuilds the point and size strings from the controls in the same group and row order that
    ''' subControlInit reads them, one slot per row for 60 rows, and stores them with the comment in
    ''' the customer array chosen by strProcessName.
    ''' </summary>
    Private Sub subMasterUpDate()
        Dim cboClass As ComboBox
        Dim gbo As GroupBox
        Dim strPoint As String
        Dim strSize As String
        Dim txtGage As TextBox

        ' Both strings start empty and each row appends its slot in sequence, so a slot's position
        ' depends only on the loop order.
        strSize = ""
        strPoint = ""

        '各欄の寸法データをコントロールから取得
        For intIndex As Short = 0 To 3
            Select Case intIndex
                Case 0
                    gbo = Me.GroupBox1
                Case 1
                    gbo = Me.GroupBox2
                Case 2
                    gbo = Me.GroupBox3
                Case 3
                    gbo = Me.GroupBox4
            End Select

            For intGageIdx As Short = 1 To 15
                cboClass = TryCast(gbo.Controls("cboClass" & intIndex * 20 + intGageIdx), ComboBox)
                txtGage = TryCast(gbo.Controls("txtGage" & intIndex * 20 + intGageIdx), TextBox)

                ' Visibility stands in for the input flag that subControlInit used to hide unused
                ' rows.
                If txtGage.Visible Then              '表示中である
                    ' The stored point is the combo's SelectedIndex; a hidden combo, or one with
                    ' no selection, stores "0".
                    strPoint = strPoint & IIf(cboClass.Visible AndAlso cboClass.SelectedIndex >= 0, cboClass.SelectedIndex.ToString, "0")
                    ' Sizes are right-aligned in six characters, for example "12.5" becomes two
                    ' spaces followed by "12.5".
                    strSize = strSize & New String(" "c, 6 - txtGage.Text.Length) & txtGage.Text
                Else
                    ' Unused rows still take up their slots, so later rows keep their positions.
                    strPoint = strPoint & "0"
                    strSize = strSize & New String(" "c, 6)
                End If
            Next
        Next

        If strProcessName = "固定客" Then       '固定客の場合
            usrUserMenber(shtUserIndex).strGagePoint = strPoint
            usrUserMenber(shtUserIndex).strGageSize = strSize
            usrUserMenber(shtUserIndex).strGageComment = Me.txtGageComment.inpExValue
        Else                                 '新規客の場合
            usrNewUserMenber(shtUserIndex).strGagePoint = strPoint
            usrNewUserMenber(shtUserIndex).strGageSize = strSize
            usrNewUserMenber(shtUserIndex).strGageComment = Me.txtGageComment.inpExValue

        End If

    End Sub

    ''' <summary>
    ''' Data is written back only after an edit; the owner then reads "1" for changed or "0" for
    ''' unchanged from its Tag, so this form needs an owner.
    ''' </summary>
    Private Sub frmUserGage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'データ更新
        If blnDataChanged = True Then Call subMasterUpDate()
        Me.Owner.Tag = IIf(blnDataChanged, "1", "0")
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Digit, letter, keypad, OEM punctuation, IME processing, Delete, Backspace and Space keys
    ''' count as edits; Enter is turned into tab navigation.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim strName As String
        ' ProductName comes from the assembly that defines the active control, so this identifies
        ' grid and input controls by their library.
        strName = Me.ActiveControl.ProductName

        Select Case e.KeyCode
            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9,
                Keys.Delete, Keys.Back, Keys.Space,
                Keys.A To Keys.Z, Keys.NumPad0 To Keys.Divide,
                Keys.OemSemicolon To Keys.ProcessKey

                blnDataChanged = True               '編集フラグをオン

            Case Keys.Enter

                ' Enter moves forward through tab-stop controls, including nested containers and
                ' wrapping at the end, except for the grid, the input controls and unnamed
                ' controls.
                e.Handled = False
                If strName = "KsGrid" Then
                    'ksGridは何もしない
                ElseIf strName = "NewInput" Then
                    'InputExはExit関数でチェック
                ElseIf Me.ActiveControl.Name = "" Then

                Else
                    '次のTabストップへ移動
                    SelectNextControl(Me.ActiveControl, True, True, True, True)
                    e.Handled = True
                End If

        End Select


    End Sub

    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        'エンターキー押下で「ピー」の抑止
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Me.Tag must hold the process name, primary key and customer index separated by tabs. The
    ''' flag is cleared after subControlInit because setting the combos there can raise
    ''' SelectedIndexChanged.
    ''' </summary>
    Private Sub frmUserGage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'InputEx対象の無効文字セット
        Call basInpexControlInvalidCharacterSet(Me)

        Dim strTemp() As String

        strTemp = Split(Me.Tag, vbTab)
        strProcessName = strTemp(0)
        objPrimaryKey = strTemp(1)
        shtUserIndex = CShort(strTemp(2))

        'コントロールの初期設定
        Call subControlInit()

        'データ変更フラグをオフにする
        blnDataChanged = False

    End Sub

    ''' <summary>
    ''' One handler serves all 60 gauge combos, using the same stride-20 numbering as
    ''' subControlInit.
    ''' </summary>
    Private Sub cbo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboClass1.SelectedIndexChanged, cboClass2.SelectedIndexChanged, cboClass3.SelectedIndexChanged, cboClass4.SelectedIndexChanged, cboClass5.SelectedIndexChanged,
        cboClass6.SelectedIndexChanged, cboClass7.SelectedIndexChanged, cboClass8.SelectedIndexChanged, cboClass9.SelectedIndexChanged, cboClass10.SelectedIndexChanged,
        cboClass11.SelectedIndexChanged, cboClass12.SelectedIndexChanged, cboClass13.SelectedIndexChanged, cboClass14.SelectedIndexChanged, cboClass15.SelectedIndexChanged,
        cboClass21.SelectedIndexChanged, cboClass22.SelectedIndexChanged, cboClass23.SelectedIndexChanged, cboClass24.SelectedIndexChanged, cboClass25.SelectedIndexChanged,
        cboClass26.SelectedIndexChanged, cboClass27.SelectedIndexChanged, cboClass28.SelectedIndexChanged, cboClass29.SelectedIndexChanged, cboClass30.SelectedIndexChanged,
        cboClass31.SelectedIndexChanged, cboClass32.SelectedIndexChanged, cboClass33.SelectedIndexChanged, cboClass34.SelectedIndexChanged, cboClass35.SelectedIndexChanged,
        cboClass41.SelectedIndexChanged, cboClass42.SelectedIndexChanged, cboClass43.SelectedIndexChanged, cboClass44.SelectedIndexChanged, cboClass45.SelectedIndexChanged,
        cboClass46.SelectedIndexChanged, cboClass47.SelectedIndexChanged, cboClass48.SelectedIndexChanged, cboClass49.SelectedIndexChanged, cboClass50.SelectedIndexChanged,
        cboClass51.SelectedIndexChanged, cboClass52.SelectedIndexChanged, cboClass53.SelectedIndexChanged, cboClass54.SelectedIndexChanged, cboClass55.SelectedIndexChanged,
        cboClass61.SelectedIndexChanged, cboClass62.SelectedIndexChanged, cboClass63.SelectedIndexChanged, cboClass64.SelectedIndexChanged, cboClass65.SelectedIndexChanged,
        cboClass66.SelectedIndexChanged, cboClass67.SelectedIndexChanged, cboClass68.SelectedIndexChanged, cboClass69.SelectedIndexChanged, cboClass70.SelectedIndexChanged,
        cboClass71.SelectedIndexChanged, cboClass72.SelectedIndexChanged, cboClass73.SelectedIndexChanged, cboClass74.SelectedIndexChanged, cboClass75.SelectedIndexChanged

        '印がついたらデータ変更フラグをON
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Both toolbar buttons use this handler; cmdPrinter gives mode 1 and the preview button gives
    ''' mode 0, and the dialog offers screen copy only in mode 1.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click, cmdPrivew.Click

        Dim shtMode As Short            '0:印刷プレビュー 1:印刷
        Dim arysend(14) As Object
        Dim strUserName As String = If(strProcessName = "固定客", usrUserMenber(shtUserIndex).strUserName, usrNewUserMenber(shtUserIndex).strUserName)

        shtMode = IIf(DirectCast(sender, ToolStripButton).Name = "cmdPrinter", 1, 0)

        'フォームの使用不能
        Call clsCtl.basControlEnabel(Me, False)


        'プリンター選択
        With frmUserGagePrint
            ' The dialog gets the customer name and the mode. On load it clears this form's Tag,
            ' and on OK it sets it to the selected index plus the house-mark and comment flags.
            .Tag = strUserName & vbTab & shtMode.ToString
            .ShowDialog(Me)
        End With

        Dim strStr() As String
        Dim blnError As Boolean

        strStr = Split(Me.Tag, vbTab)
        ' An empty Tag splits into one element, so closing the dialog without a selection ends up
        ' here and re-enables the form.
        If strStr.Length < 3 Then
            Call clsCtl.basControlEnabel(Me, True)
            Exit Sub        'キャンセル
        End If


        ' Index 4 is the screen-copy item, which the dialog adds after the four captions only in
        ' print mode.
        If strStr(0) = "4" Then           'HardCopy

            Dim Hc As New NonHCopyNet.HardCopyClass
            Dim pd As New PrintDocument
            'A4の用紙を選択
            pd.DefaultPageSettings.Landscape = True
            For Each ps As PaperSize In pd.PrinterSettings.PaperSizes
                If ps.Kind = PaperKind.A4 Then
                    pd.DefaultPageSettings.PaperSize = ps
                    Exit For
                End If
            Next
            Hc.HardCopy(True, pd)

        Else                              'Crystal Report

            '砂時計にする
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait cursor appear before the blocking slip-data build.
            My.Application.DoEvents()

            '伝票データ作成
            blnError = fncUserGageSlipDataMake(objPrimaryKey, strUserName, CShort(strStr(0)))

            '砂時計を戻す
            Me.Cursor = Cursors.Default

            If blnError Then
                MessageBox.Show("仕立伝票のデータ作成に失敗しました。", "伝票印刷", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' The report gets the customer name and the two checkbox flags as Booleans;
                ' shtMode <> 0 tells the report routine whether the print button was used.
                arysend(0) = strUserName
                arysend(1) = IIf(strStr(1) = "1", True, False)
                arysend(2) = IIf(strStr(2) = "1", True, False)

                'krv内のすべてのReportから、該当レポートをさがし印刷
                Call basReportPrintCommand(shtMode <> 0, "仕立伝票", objPrimaryKey, objPrimaryKey, arysend)
            End If
        End If

        'フォームの使用可
        Call clsCtl.basControlEnabel(Me, True)


    End Sub

End Class
