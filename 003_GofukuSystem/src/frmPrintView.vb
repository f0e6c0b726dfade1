''' <summary>
''' Shows a report preview and lets the user choose the printer, base and print paper sizes,
''' thickness, orientation, paper bin and margins for one report's print environment, then print it.
''' Callers set the report name, start and end codes and up to fifteen parameters through the
''' write-only properties before the form loads. Load passes them to fncReportEnvironSetting, keeps
''' the returned index into the shared usrPrintEnviron array, snapshots that entry and fills the
''' controls from it. Edits set blnDataChanged, and on closing a save dialog decides whether the
''' entry is written out, rolled back to the snapshot, or the close is cancelled.
''' </summary>
Public Class frmPrintView

#Region "Property"

    Private strReportName As String
    ''' <summary>
    ''' Two slots: index 0 holds the start code and index 1 the end code, passed in that order to
    ''' every fncReportEnvironSetting call.
    ''' </summary>
    Private objPrintCode(1) As Object
    ''' <summary>
    ''' Fifteen slots, filled by Parameter1 to Parameter15; the whole array is handed to
    ''' fncReportEnvironSetting, so slots never set stay Nothing.
    ''' </summary>
    Private objParameter(14) As Object

#Region "CrystalReportSet"

    ''' <summary>
    ''' These setters only store values; they matter only if set before Load, because Load, Refresh
    ''' and Print read the fields at that point.
    ''' </summary>
    Public WriteOnly Property CrystalReportName() As String
        Set(ByVal Value As String)
            strReportName = Value
        End Set
    End Property
    Public WriteOnly Property PrintStartCode() As Object
        Set(ByVal Value As Object)
            objPrintCode(0) = Value
        End Set
    End Property
    Public WriteOnly Property PrintEndCode() As Object
        Set(ByVal Value As Object)
            objPrintCode(1) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter1() As Object
        Set(ByVal Value As Object)
            objParameter(0) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter2() As Object
        Set(ByVal Value As Object)
            objParameter(1) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter3() As Object
        Set(ByVal Value As Object)
            objParameter(2) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter4() As Object
        Set(ByVal Value As Object)
            objParameter(3) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter5() As Object
        Set(ByVal Value As Object)
            objParameter(4) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter6() As Object
        Set(ByVal Value As Object)
            objParameter(5) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter7() As Object
        Set(ByVal Value As Object)
            objParameter(6) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter8() As Object
        Set(ByVal Value As Object)
            objParameter(7) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter9() As Object
        Set(ByVal Value As Object)
            objParameter(8) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter10() As Object
        Set(ByVal Value As Object)
            objParameter(9) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter11() As Object
        Set(ByVal Value As Object)
            objParameter(10) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter12() As Object
        Set(ByVal Value As Object)
            objParameter(11) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter13() As Object
        Set(ByVal Value As Object)
            objParameter(12) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter14() As Object
        Set(ByVal Value As Object)
            objParameter(13) = Value
        End Set
    End Property
    Public WriteOnly Property Parameter15() As Object
        Set(ByVal Value As Object)
            objParameter(14) = Value
        End Set
    End Property

#End Region

#Region "RICHO PRINTER ENABLE VALUE"

    ''' <summary>
    ''' The check is case-insensitive because the printer name is upper-cased first; for other
    ''' printers the thickness and print-paper boxes are locked, and the print paper is instead
    ''' forced to follow the base paper elsewhere.
    ''' </summary>
    Private Sub subRICHOPrinterOriginalSet()

        If Me.cboPrinterName.Text.ToUpper.Contains("RICOH") = True Then
            Me.cboThickness.Enabled = True
            Me.cboPrintPaper.Enabled = True
            Me.cboPrintPaper.Enabled = True
        Else
            Me.cboThickness.Enabled = False
            Me.cboPrintPaper.Enabled = False
            Me.cboPrintPaper.Enabled = False
        End If

    End Sub

#End Region

#Region "For-Structure"

    ''' <summary>
    ''' Copy of the environment entry as it was at Load; FormClosing writes it back when the user
    ''' discards changes, undoing anything Refresh pushed into the shared entry.
    ''' </summary>
    Dim usrPrintEnvironTemp As usrPrintEnvironTag

    Dim blnEnvironSaveFluge As Boolean
    ''' <summary>
    ''' Index returned by fncReportEnvironSetting in Load; every read or write of usrPrintEnviron in
    ''' this form goes through it.
    ''' </summary>
    Dim shtPrintEnvironNo As Int16
    ''' <summary>
    ''' Copies the current control values into the shared entry; the margins are narrowed to Int16
    ''' with Convert.ToInt16.
    ''' </summary>
    Private Sub subStructureSetting()

        With usrPrintEnviron(shtPrintEnvironNo)
            .strPrinterName = Me.cboPrinterName.Text
            .strBasePaperSize = Me.cboBasePaper.Text
            .strPrintPaperSize = Me.cboPrintPaper.Text
            .strThickness = Me.cboThickness.Text
            .strOrientation = Me.cboOrientation.Text
            .strPaperBin = Me.cboPaperBin.Text
            .shtTopMargin = Convert.ToInt16(Me.nudTopMargin.Value)
            .shtLeftMargin = Convert.ToInt16(Me.nudLeftMargin.Value)
            .shtRightMargin = Convert.ToInt16(Me.nudRightMargin.Value)
            .shtBottomMargin = Convert.ToInt16(Me.nudBottomMargin.Value)
        End With

    End Sub

#End Region

#Region "DataCheck"

    ''' <summary>
    ''' Returns an empty string when valid, otherwise the message for the first blank field in the
    ''' order printer, base paper, print paper, orientation, paper bin; thickness is never checked.
    ''' For non-matching printers it first overwrites print paper and thickness, so with base "A4"
    ''' and print paper blank, print paper becomes "A4" and that check passes.
    ''' </summary>
    Private Function subDataCheck() As String

        If Me.cboPrinterName.Text.ToUpper.Contains("RICOH") = False Then
            Me.cboPrintPaper.Text = Me.cboBasePaper.Text
            Me.cboThickness.Text = "普通紙"
        End If

        If Me.cboPrinterName.Text = "" Then
            subDataCheck = "プリンター名が指定されていません"
        ElseIf Me.cboBasePaper.Text = "" Then
            subDataCheck = "基本サイズ用紙が設定されていません"
        ElseIf Me.cboPrintPaper.Text = "" Then
            subDataCheck = "印刷サイズ用紙が設定されていません"
        ElseIf Me.cboOrientation.Text = "" Then
            subDataCheck = "用紙の向きが設定されていません"
        ElseIf Me.cboPaperBin.Text = "" Then
            subDataCheck = "給紙方法が設定されていません"
        Else
            subDataCheck = ""
        End If


    End Function

#End Region
    Dim blnDataChanged As Boolean = False
    ''' <summary>
    ''' Returns Ignore without showing any dialog when nothing changed, and otherwise maps the save
    ''' dialog's answer: Cancel becomes Retry (keep the form open), Ignore stays Ignore (discard),
    ''' and any other result becomes OK (save).
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        Dim dtgResult As DialogResult
        Dim strCheck As String

        If Me.blnDataChanged = False Then
            Return DialogResult.Ignore
        End If

        strCheck = subDataCheck()

        ' Using disposes the dialog as soon as ShowDialog returns, so only its result is kept.
        Using frmSave As New frmSave
            ' The dialog receives three tab-separated fields: the validation message, "True" or
            ' "False" for whether it is empty, and a fixed "False".
            frmSave.Tag = strCheck & vbTab _
                                & IIf(strCheck = "", "True", "False") & vbTab _
                                & "False"

            dtgResult = frmSave.ShowDialog(Me)
        End Using

        Select Case dtgResult
            Case DialogResult.Cancel
                subDataSaveCheck = DialogResult.Retry

            Case DialogResult.Ignore
                subDataSaveCheck = DialogResult.Ignore

            Case Else
                subDataSaveCheck = DialogResult.OK

        End Select
    End Function


#End Region

#Region "FormClose"

    ''' <summary>
    ''' Unchanged data closes straight away; otherwise the dialog's mapped result chooses between
    ''' cancelling the close, saving, or restoring the snapshot.
    ''' </summary>
    Private Sub frmPrintView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Select Case Me.blnDataChanged
            Case True
                Dim dtgResult As DialogResult

                dtgResult = subDataSaveCheck()

                Select Case dtgResult
                    Case DialogResult.Retry
                        e.Cancel = True

                    Case DialogResult.OK
                        ' The controls are copied into the entry before basPrintEnvironWrite so
                        ' that the write sees the edited values rather than only what Refresh last
                        ' stored.
                        subStructureSetting()
                        basPrintEnvironWrite()
                        e.Cancel = False

                    ' Covers Ignore and any other result; the restore is needed because cmdRefresh
                    ' writes control values into the shared entry directly, so discarding must
                    ' undo those writes.
                    Case Else
                        With usrPrintEnviron(shtPrintEnvironNo)
                            .strPrinterName = Me.usrPrintEnvironTemp.strPrinterName
                            .strBasePaperSize = Me.usrPrintEnvironTemp.strBasePaperSize
                            .strPrintPaperSize = Me.usrPrintEnvironTemp.strPrintPaperSize
                            .strThickness = Me.usrPrintEnvironTemp.strThickness
                            .strOrientation = Me.usrPrintEnvironTemp.strOrientation
                            .strPaperBin = Me.usrPrintEnvironTemp.strPaperBin
                            .shtTopMargin = Me.usrPrintEnvironTemp.shtTopMargin
                            .shtLeftMargin = Me.usrPrintEnvironTemp.shtLeftMargin
                            .shtRightMargin = Me.usrPrintEnvironTemp.shtRightMargin
                            .shtBottomMargin = Me.usrPrintEnvironTemp.shtBottomMargin
                        End With
                        e.Cancel = False

                End Select

            Case Else
                e.Cancel = False

        End Select

        ' Dispose runs only when the close goes ahead, so a cancelled close leaves the form
        ' usable.
        If e.Cancel = False Then
            Me.Dispose()
        End If


    End Sub


#End Region

#Region "KeyDown-Avoid"

    ''' <summary>
    ''' Editing keys mark the settings as changed unless focus is in txtPage, since the page range
    ''' is not part of the saved environment.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim strProductName As String = Me.ActiveControl.ProductName

        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete, Keys.Space, _
                Keys.NumPad0 To Keys.Divide, _
                Keys.D0 To Keys.D9, _
                Keys.A To Keys.Z, _
                Keys.Oem1 To Keys.ProcessKey

                If Me.ActiveControl.Name = "txtPage" Then
                Else
                    Me.blnDataChanged = True
                End If
            ' Enter moves focus forward like Tab, except in controls whose ProductName is "KsGrid"
            ' or "NewInput" or whose Name is empty, which keep their own Enter handling.
            Case Keys.Enter
                If strProductName = "KsGrid" Then
                ElseIf strProductName = "NewInput" Then
                ElseIf Me.ActiveControl.Name = "" Then
                Else
                    ' Arguments mean forward, tab stops only, include nested controls, wrap
                    ' around; Handled stops the Enter key from being processed further.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    e.Handled = True
                End If

        End Select

    End Sub

#End Region

#Region "Load"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' DoEvents lets the wait cursor appear before the printer enumeration and report load,
        ' which can take a while.
        Cursor.Current = Cursors.WaitCursor : My.Application.DoEvents()
        Dim strPrinter As String

        With Me.cboPrinterName.Items
            .Clear() : For Each strPrinter In Printing.PrinterSettings.InstalledPrinters

                .Add(strPrinter)
            Next
        End With

        basComboboxItemSet(Me.cboBasePaper, -1, "A3", "A4", "A5", "B4", "B5")
        basComboboxItemSet(Me.cboPrintPaper, -1, "A3", "A4", "A5", "B4", "B5")
        basComboboxItemSet(Me.cboOrientation, -1, "横向き", "縦向き")
        basComboboxItemSet(Me.cboPaperBin, -1, "手差し", "自動")
        basComboboxItemSet(Me.cboThickness, -1, "普通紙", "厚紙")

        ' Builds the report for the given inputs and returns the environment index;
        ' blnEnvironSaveFluge is set afterwards and cleared by Refresh.
        Me.shtPrintEnvironNo = fncReportEnvironSetting(Me.strReportName, Me.objPrintCode(0), Me.objPrintCode(1), Me.objParameter)
        Me.blnEnvironSaveFluge = True

        With basPrint.usrPrintEnviron(Me.shtPrintEnvironNo)
            Me.usrPrintEnvironTemp.strPrinterName = .strPrinterName
            Me.usrPrintEnvironTemp.strBasePaperSize = .strBasePaperSize
            Me.usrPrintEnvironTemp.strPrintPaperSize = .strPrintPaperSize
            Me.usrPrintEnvironTemp.strThickness = .strThickness
            Me.usrPrintEnvironTemp.strOrientation = .strOrientation
            Me.usrPrintEnvironTemp.strPaperBin = .strPaperBin
            Me.usrPrintEnvironTemp.shtTopMargin = .shtTopMargin
            Me.usrPrintEnvironTemp.shtLeftMargin = .shtLeftMargin
            Me.usrPrintEnvironTemp.shtRightMargin = .shtRightMargin
            Me.usrPrintEnvironTemp.shtBottomMargin = .shtBottomMargin

            ' Setting these values fires the SelectedIndexChanged and ValueChanged handlers, which
            ' set blnDataChanged; that is why the flag is reset to False after loading.
            Me.cboPrinterName.Text = .strPrinterName
            Me.cboBasePaper.Text = .strBasePaperSize
            Me.cboPrintPaper.Text = .strPrintPaperSize
            Me.cboThickness.Text = .strThickness
            Me.cboOrientation.Text = .strOrientation
            Me.cboPaperBin.Text = .strPaperBin
            Me.nudTopMargin.Value = .shtTopMargin
            Me.nudLeftMargin.Value = .shtLeftMargin
            Me.nudRightMargin.Value = .shtRightMargin
            Me.nudBottomMargin.Value = .shtBottomMargin
        End With
        ' cryRpt is read from basPrint only after fncReportEnvironSetting has run, so the viewer
        ' shows the report built for these inputs.
        Me.CrystalReportViewer1.ReportSource = cryRpt
        Me.CrystalReportViewer1.RefreshReport()
        Me.blnDataChanged = False

        Cursor.Current = Cursors.Default : My.Application.DoEvents()

    End Sub

#End Region

#Region "Print"

    ''' <summary>
    ''' Pushes the current control values straight into the shared entry, rebuilds the report and
    ''' reloads the viewer; nothing is written out, and blnDataChanged is left set, so closing still
    ''' prompts.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

        Dim shtResult As Int16
        Me.blnEnvironSaveFluge = False

        With basPrint.usrPrintEnviron(Me.shtPrintEnvironNo)
            .strPrinterName = Me.cboPrinterName.Text
            .strBasePaperSize = Me.cboBasePaper.Text
            .strPrintPaperSize = Me.cboPrintPaper.Text
            .strThickness = Me.cboThickness.Text
            .strOrientation = Me.cboOrientation.Text
            .strPaperBin = Me.cboPaperBin.Text
            .shtTopMargin = Convert.ToInt16(Me.nudTopMargin.Value)
            .shtLeftMargin = Convert.ToInt16(Me.nudLeftMargin.Value)
            .shtRightMargin = Convert.ToInt16(Me.nudRightMargin.Value)
            .shtBottomMargin = Convert.ToInt16(Me.nudBottomMargin.Value)

        End With

        shtResult = fncReportEnvironSetting(Me.strReportName, Me.objPrintCode(0), Me.objPrintCode(1), Me.objParameter)

        Me.CrystalReportViewer1.ReportSource = basPrint.cryRpt
        Me.CrystalReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Without the page option, shtStart and shtEnd stay 0 and are passed as they are. With it,
    ''' txtPage takes "n" or "n-m": "5" gives 5 to 5, "3-7" gives 3 to 7, and "1-2-3" splits into
    ''' three parts and is rejected.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim shtStart As Int16 = 0
        Dim shtEnd As Int16 = 0
        Dim objPageDelimiter As Object
        Dim shtResult As Int16

        If Me.optSelectPrint.Checked = True Then
            objPageDelimiter = Split(Me.txtPage.Text, "-", -1, CompareMethod.Text)
            If UBound(objPageDelimiter) = 0 Then
                If Not IsNumeric(objPageDelimiter(0)) Then
                    MessageBox.Show("ページは数字で指定してください", "範囲", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                End If
                shtStart = CInt(objPageDelimiter(0))
                shtEnd = shtStart

            ElseIf UBound(objPageDelimiter) = 1 Then
                If Not IsNumeric(objPageDelimiter(0)) Or Not IsNumeric(objPageDelimiter(1)) Then
                    MessageBox.Show("ページは数字で指定してください", "範囲", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                End If

                ' Four digits at most keeps both range values within 9999, well inside the Int16
                ' range of shtStart and shtEnd.
                If Len(objPageDelimiter(0)) > 4 Or Len(objPageDelimiter(1)) > 4 Then
                    MessageBox.Show("ページ指定の桁数が多すぎます", "範囲", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                End If
                shtStart = CInt(objPageDelimiter(0))
                shtEnd = CInt(objPageDelimiter(1))
            Else
                MessageBox.Show("ページ指定が不正です", "範囲", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
        End If

        ' The report is rebuilt from the same inputs before printing; basPrinterPrint takes the
        ' printer, paper, thickness and bin straight from the controls, while orientation and
        ' margins are not passed to it.
        shtResult = fncReportEnvironSetting(Me.strReportName, Me.objPrintCode(0), Me.objPrintCode(1), Me.objParameter)

        basPrinterPrint(Me.cboPrinterName.Text, _
                               Me.cboBasePaper.Text, _
                                Me.cboPrintPaper.Text, _
                                Me.cboThickness.Text, _
                                Me.cboPaperBin.Text, shtStart, shtEnd)

    End Sub

#End Region

#Region "Value Change"

    ''' <summary>
    ''' Changing the printer re-decides which boxes are enabled and marks the settings as changed.
    ''' </summary>
    Private Sub cboPrinterName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrinterName.SelectedIndexChanged
        subRICHOPrinterOriginalSet()
        Me.blnDataChanged = True
    End Sub

    Private Sub cboPaperBin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaperBin.SelectedIndexChanged
        subRICHOPrinterOriginalSet()
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' For non-matching printers the print paper follows the base paper; that assignment also fires
    ''' the print-paper handler, which sets the flag as well.
    ''' </summary>
    Private Sub cboBasePaper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBasePaper.SelectedIndexChanged
        If Me.cboPrinterName.Text.ToUpper.Contains("RICOH") = True Then
        Else
            Me.cboPrintPaper.Text = Me.cboBasePaper.Text
        End If

        Me.blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Shared handler for the remaining combo boxes and all four margin spinners; it only marks the
    ''' settings as changed, and that is what makes FormClosing prompt.
    ''' </summary>
    Private Sub cbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrintPaper.SelectedIndexChanged, cboOrientation.SelectedIndexChanged, cboThickness.SelectedIndexChanged, nudTopMargin.ValueChanged, nudLeftMargin.ValueChanged, nudRightMargin.ValueChanged, nudBottomMargin.ValueChanged
        blnDataChanged = True
    End Sub

#End Region

End Class
