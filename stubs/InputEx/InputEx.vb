' InputEx.InputEx: stands in for the third-party "NewInput" text box control, whose
' original is not available. Written from its callers in 003_GofukuSystem/src (designer
' settings, basUtility.vb, frmCompany.vb, frmLedger.vb, frmUserSearch.ConditionFile.vb, frmInputBox.vb).
Namespace InputEx

    ''' <summary>
    ''' Text box that filters typed characters by inpExMode, keeps a dirty flag
    ''' (inpExTextChange) and can show a side button that raises inpExClick.
    ''' </summary>
    Public Class InputEx
        Inherits TextBox

        ' Ordinals 0, 1, 3 and 6 are fixed by the numeric casts in frmSalesSlip.designer.vb,
        ' frmPayControl.Designer.vb and frmUserSearch.Designer.vb; each designer uses its own
        ' names, so names of the same meaning share a value.
        Public Enum eInputMode
            ' 数字のみ (codes, years, counts; leading zeros are kept)
            Number = 0
            Numeric = 0
            NumericOnly = 0
            OnlyNumber = 0
            InpNumber = 0
            NumberText = 0
            Bin = 0
            inpyyyymm = 0
            ' 符号付き数値 (amounts; "-" only when inpExLength is negative)
            OnlySignedNumber = 1
            Dec = 1
            ' 半角英数 (user codes: ASCII without blanks)
            ALPHABET_NUMBER = 2
            半角英数 = 2
            HANKAKU = 2
            nosp = 2
            ' 日付 (value normalised to yyyy/MM/dd). Int is only used by txtSlipDate, a date.
            [Date] = 3
            日付 = 3
            DATE_TEXT = 3
            Calender = 3
            DateTime = 3
            DateTimeJapanese = 3
            era_wn = 3
            Int = 3
            ' 複数行の自由入力
            OnlyMultiLineString = 4
            ' 自由入力
            Text = 6
            All = 6
            AllCharInput = 6
            AllCharacters = 6
            InpAll = 6
            OnlyAllCharacter = 6
            CharactersAndNumbers = 6
            AllowJpnHiragana = 6
            Banmei = 6
            strLinguistic = 6
            自由入力Ex = 6
        End Enum

        ' Same values as System.Windows.Forms.CharacterCasing (0 and 1 occur as numbers).
        Public Enum eCharacterCast
            Normal = 0
            [Default] = 0
            None = 0
            Non = 0
            NormalCharacter = 0
            MojiHenkanKanda = 0
            なし = 0
            Upper = 1
            UpperCase = 1
            cnvToUpper = 1
            小文字 = 2
        End Enum

        ' Text selection when the box is entered.
        Public Enum eSign
            ' 標準 (TextBox behaviour)
            None = 0
            Non = 0
            [Default] = 0
            inpExNone = 0
            m_NONE = 0
            Regular = 0
            なし = 0
            ' 全選択
            All = 1
            Only = 1
            HalfWidthSelect = 1
            ' 選択しない (caret at the end)
            NoSelect = 2
            Minus = 3
            eMinus = 3
            ePlus = 4
        End Enum

        ' Same values as System.Windows.Forms.ScrollBars.
        Public Enum eScrollBars
            None = 0
            Non = 0
            [Default] = 0
            eNotSpecified = 0
            なし = 0
            Horizontal = 1
            Vertical = 2
            Both = 3
        End Enum

        ''' <summary>Raised when the side button is clicked.</summary>
        Public Event inpExClick(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>Raised on every change of the text, from code too.</summary>
        Public Event inpExTextCganged(ByVal sender As Object, ByVal e As EventArgs)

        Private WithEvents cmdSide As New SideButton
        Private sngButtonSize As Single = 0
        Private decLength As Decimal = 0
        Private eMode As eInputMode = eInputMode.Text
        Private eSelect As eSign = eSign.None
        Private blnSetting As Boolean = False
        Private colForeColor As Color = Color.Empty

        ''' <summary>Set when the user changes the text; cleared after Validated.</summary>
        Public Property inpExTextChange As Boolean = False
        ''' <summary>Characters refused on input.</summary>
        Public Property inpExInvalidCharacter As Char() = New Char() {}
        ''' <summary>Fore colour for negative numbers (Empty: unchanged).</summary>
        Public Property inpExMinusNumberColor As Color = Color.Empty

        Public Sub New()
            cmdSide.Visible = False
            cmdSide.Name = "InpExButton"
            cmdSide.Text = "…"
            cmdSide.BackColor = Color.Fuchsia
            cmdSide.Cursor = Cursors.Default
            Controls.Add(cmdSide)
        End Sub

        ''' <summary>Value of the box (its text). Date modes store yyyy/MM/dd.</summary>
        Public Property inpExValue As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                subTextSet(fncNormalize(value))
            End Set
        End Property

        ''' <summary>Maximum number of characters; negative allows a leading "-".</summary>
        Public Property inpExLength As Decimal
            Get
                Return decLength
            End Get
            Set(ByVal value As Decimal)
                decLength = value
                MaxLength = If(value = 0, 32767, CInt(Math.Abs(Decimal.Truncate(value))) + If(value < 0, 1, 0))
            End Set
        End Property

        Public Property inpExMode As eInputMode
            Get
                Return eMode
            End Get
            Set(ByVal value As eInputMode)
                eMode = value
                Multiline = (value = eInputMode.OnlyMultiLineString)
                AcceptsReturn = Multiline
            End Set
        End Property

        Public Property inpExCharacterCasing As eCharacterCast
            Get
                Return CType(CharacterCasing, eCharacterCast)
            End Get
            Set(ByVal value As eCharacterCast)
                CharacterCasing = CType(value, CharacterCasing)
            End Set
        End Property

        Public Property inpExImeMode As ImeMode
            Get
                Return ImeMode
            End Get
            Set(ByVal value As ImeMode)
                ImeMode = value
            End Set
        End Property

        Public Property inpExReadOnly As Boolean
            Get
                Return [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = value
            End Set
        End Property

        Public Property inpExScrollBars As eScrollBars
            Get
                Return CType(ScrollBars, eScrollBars)
            End Get
            Set(ByVal value As eScrollBars)
                ScrollBars = CType(value, ScrollBars)
            End Set
        End Property

        Public Property inpExSelectText As eSign
            Get
                Return eSelect
            End Get
            Set(ByVal value As eSign)
                eSelect = value
            End Set
        End Property

        ''' <summary>Width of the side button in pixels (at least 16); 0 hides it.</summary>
        Public Property inpExButtonSize As Single
            Get
                Return sngButtonSize
            End Get
            Set(ByVal value As Single)
                sngButtonSize = value
                cmdSide.Visible = value > 0
                subButtonLayout()
            End Set
        End Property

        Public Property inpExButtonName As String
            Get
                Return cmdSide.Name
            End Get
            Set(ByVal value As String)
                cmdSide.Name = value
            End Set
        End Property

        Public Property inpExButtonColor As Color
            Get
                Return cmdSide.BackColor
            End Get
            Set(ByVal value As Color)
                cmdSide.BackColor = value
            End Set
        End Property

        ' Programmatic change: fires inpExTextCganged but leaves the dirty flag alone.
        Private Sub subTextSet(ByVal strValue As String)
            blnSetting = True
            Try
                MyBase.Text = strValue
            Finally
                blnSetting = False
            End Try
        End Sub

        ' Date modes: 20261215 or anything IsDate accepts becomes 2026/12/15.
        Private Function fncNormalize(ByVal strValue As String) As String
            If strValue Is Nothing Then Return ""
            If eMode <> eInputMode.Date Then Return strValue
            Dim dteValue As Date
            If strValue.Length = 8 AndAlso Date.TryParseExact(strValue, "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, dteValue) Then
            ElseIf IsDate(strValue) Then
                dteValue = CDate(strValue)
            Else
                Return strValue
            End If
            Return dteValue.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
        End Function

        ' intPos: where the character goes ("-" only in front, for a negative inpExLength).
        Private Function fncCharAllowed(ByVal chrKey As Char, ByVal intPos As Integer) As Boolean
            If Array.IndexOf(inpExInvalidCharacter, chrKey) >= 0 Then Return False
            Select Case eMode
                Case eInputMode.Number
                    Return Char.IsDigit(chrKey) AndAlso AscW(chrKey) < 128
                Case eInputMode.OnlySignedNumber
                    If chrKey = "-"c Then Return decLength < 0 AndAlso intPos = 0
                    Return Char.IsDigit(chrKey) AndAlso AscW(chrKey) < 128
                Case eInputMode.ALPHABET_NUMBER
                    Return AscW(chrKey) > 32 AndAlso AscW(chrKey) < 127
                Case eInputMode.Date
                    Return (Char.IsDigit(chrKey) AndAlso AscW(chrKey) < 128) OrElse chrKey = "/"c
                Case Else
                    Return True
            End Select
        End Function

        ' Enter moves on to the next control (the forms leave Enter to this box); a multi-line box keeps it.
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso Not Multiline AndAlso Not e.Handled AndAlso FindForm() IsNot Nothing Then
                FindForm().SelectNextControl(Me, True, True, True, True)
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Not fncCharAllowed(e.KeyChar, SelectionStart) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not blnSetting Then
                ' Typed or pasted text: drop refused characters, mark as changed.
                Dim strText As String = ""
                For Each chrKey As Char In MyBase.Text
                    If Char.IsControl(chrKey) OrElse fncCharAllowed(chrKey, strText.Length) Then strText &= chrKey
                Next
                If strText <> MyBase.Text Then
                    subTextSet(strText)
                    SelectionStart = strText.Length
                End If
                inpExTextChange = True
            End If
            If colForeColor.IsEmpty Then colForeColor = ForeColor
            If Not inpExMinusNumberColor.IsEmpty AndAlso eMode = eInputMode.OnlySignedNumber AndAlso MyBase.Text.StartsWith("-") Then
                ForeColor = inpExMinusNumberColor
            Else
                ForeColor = colForeColor
            End If
            MyBase.OnTextChanged(e)
            RaiseEvent inpExTextCganged(Me, e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            Select Case eSelect
                Case eSign.All
                    BeginInvoke(New MethodInvoker(AddressOf SelectAll))
                Case eSign.NoSelect
                    BeginInvoke(New MethodInvoker(Sub() [Select](MyBase.Text.Length, 0)))
            End Select
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As ComponentModel.CancelEventArgs)
            Dim strValue As String = fncNormalize(MyBase.Text)
            If strValue <> MyBase.Text Then subTextSet(strValue)
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            MyBase.OnValidated(e)
            inpExTextChange = False
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            subButtonLayout()
        End Sub

        Private Sub subButtonLayout()
            Dim intWidth As Integer = Math.Max(CInt(sngButtonSize), 16)
            cmdSide.SetBounds(ClientSize.Width - intWidth, 0, intWidth, ClientSize.Height)
        End Sub

        Private Sub cmdSide_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSide.Click
            ' The sender is the side button; callers tell the buttons apart by its name (inpExButtonName).
            If Focus() Then RaiseEvent inpExClick(cmdSide, e)
        End Sub

        ' Side button that never takes the focus, so ActiveControl stays on the text box.
        Private Class SideButton
            Inherits Button
            Public Sub New()
                SetStyle(ControlStyles.Selectable, False)
                TabStop = False
            End Sub
        End Class

    End Class

End Namespace
