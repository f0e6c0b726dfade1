' Stand-in for the KsGrid grid control (namespaces EvrenexSolutions.KsGrid and KamoyaSolutions.KsGrid), written from
' its callers in 003_GofukuSystem (clsDataView, frmPayControl, frmMaster, frmSalesFree, frmSplitSetup, frmSlipClass,
' frmTaxCalender, frmUserGetItem, frmExport, ...). The original third-party control is not available.
'
' How it behaves, as the callers need it:
' - Rows/Cols count the fixed rows/cols. Row(r)/Col(c) settings are written through to every cell of that row/col at the
'   moment they are set, so the most recent setting wins and a Cell setting (the finest) overrides an earlier Row/Col one.
'   DefaultCell holds grid-wide values (font size, row height, frame look).
' - The grid is a ContainerControl, so Form.ActiveControl is the grid (ProductName "KsGrid") even while an editor has the
'   keyboard. A 1x1 child off-screen holds the focus when no editor is open.
' - Moving the focus: BeforeCellChange (LastRow/LastCol = cell being left, editors still hold its text; Cancel keeps the
'   focus), then the open editor is committed into Cell.Value and Editer_Leave is raised, then the focus moves and
'   AfterCellChange is raised. The editors always hold the text of the focused cell, even when not open.
Namespace EvrenexSolutions.KsGrid

    Public Enum CellTypes
        Text = 0
        TextBox = 0
        Combo = 1
        ComboBox = 1
        CheckBox = 2
        Label = 3
    End Enum

    ' Value Mod 3 is the horizontal and Value \ 3 the vertical position (Near, Center, Far).
    Public Enum StringAlignmentHV
        TopLeft = 0
        TopCenter = 1
        TopRight = 2
        MiddleLeft = 3
        MiddleCenter = 4
        MiddleRight = 5
        BottomLeft = 6
        BottomCenter = 7
        BottomRight = 8
        LeftMiddle = 3
        CenterMiddle = 4
    End Enum

    ' ListView highlights the whole row and does not edit; the others focus and edit single cells.
    Public Enum FocusingMethods
        Standard = 0
        ListView = 1
        SingleCell = 2
        CornersForFocusCol = 3
    End Enum

    ' Typing always starts editing. EnterOnly also opens the editor with the Enter key.
    Public Enum EnterEditableMethods
        AnyProperty = 0
        EnterOnly = 1
        CheckAndEdit = 2
    End Enum

    ' Down stops at the last row. Right continues on the next row. RightDown goes down and continues at the top of the next column.
    Public Enum MovingDirectionFocus
        Down = 0
        Right = 1
        RightDown = 2
    End Enum

    Public Enum CellFrameAppearance
        Flat = 0
        Border = 1
    End Enum

    ' Passed by frmSlipClass as the IME mode code of a column, where 0 is ImeMode.NoControl.
    Public Enum Cells
        CellMode_Normal = 0
    End Enum

    Public Class CellChangeEventArgs
        Inherits EventArgs
        Public Property Cancel As Boolean
        Public ReadOnly Property LastRow As Integer
        Public ReadOnly Property LastCol As Integer
        Public Sub New(intLastRow As Integer, intLastCol As Integer)
            LastRow = intLastRow
            LastCol = intLastCol
        End Sub
    End Class

    Public Class CellMouseEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public Sub New(intRow As Integer, intCol As Integer, e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Row = intRow
            Col = intCol
        End Sub
    End Class

    Namespace Infrastructure
        ''' <summary>
        ''' The current cell (-1 when none) as it was when the grid handed this out, how focusing works (kept by
        ''' the grid), and the live in-cell editors.
        ''' </summary>
        Public Class Focusing
            Private ReadOnly mGrid As KsGrid
            Public ReadOnly Property Row As Integer
            Public ReadOnly Property Col As Integer
            Public Sub New(grid As KsGrid)
                mGrid = grid
                Row = grid.mRow
                Col = grid.mCol
            End Sub
            Public Property FocusingMethod As FocusingMethods
                Get
                    Return mGrid.mFocusingMethod
                End Get
                Set(value As FocusingMethods)
                    mGrid.mFocusingMethod = value
                End Set
            End Property
            Public Property EnterEditableMethod As EnterEditableMethods
                Get
                    Return mGrid.mEnterEditableMethod
                End Get
                Set(value As EnterEditableMethods)
                    mGrid.mEnterEditableMethod = value
                End Set
            End Property
            ' Direction of the Tab key (Shift+Tab goes back).
            Public Property MovingDirectionOfFocus As MovingDirectionFocus
                Get
                    Return mGrid.mMovingDirectionOfFocus
                End Get
                Set(value As MovingDirectionFocus)
                    mGrid.mMovingDirectionOfFocus = value
                End Set
            End Property
            Public ReadOnly Property EditerTextBox As TextBox
                Get
                    Return mGrid.mText
                End Get
            End Property
            Public ReadOnly Property EditerComboBox As ComboBox
                Get
                    Return mGrid.mCombo
                End Get
            End Property
            Public ReadOnly Property EditerCheckBox As CheckBox
                Get
                    Return mGrid.mCheck
                End Get
            End Property
        End Class
    End Namespace

    Public Class KsUser
        Public Property MoveFocusWhenEnterKey As MovingDirectionFocus = MovingDirectionFocus.Down
    End Class

    Public Class KsGridLines
        ' True paints fixed cells without a colour of their own in the control colour; False paints them like data cells.
        Public Property FixedLineBackColorAutoSet As Boolean = True
    End Class

    ''' <summary>A mouse operation started by the current button press. Finish cancels it.</summary>
    Public Class KsMouseOp
        Private ReadOnly mGrid As Control
        Friend Active As Boolean
        Friend Sub New(grid As Control)
            mGrid = grid
        End Sub
        Public Sub Finish()
            Active = False
            mGrid.Capture = False
        End Sub
    End Class

    Public Class KsMouse
        ' Drag: the click on a cell (moving the focus there). SizeAdjuster: a column width drag on a header border.
        Public ReadOnly Property Drag As KsMouseOp
        Public ReadOnly Property SizeAdjuster As KsMouseOp
        Friend Sub New(grid As Control)
            Drag = New KsMouseOp(grid)
            SizeAdjuster = New KsMouseOp(grid)
        End Sub
    End Class

    Public Class KsTextStyle
        Private ReadOnly mGrid As KsGrid
        Private ReadOnly mOwner As KsStyleObj
        Friend mAlignment As StringAlignmentHV = StringAlignmentHV.MiddleLeft
        Friend mFormatString As String = ""
        Friend mFontSize As Single
        Friend Sub New(grid As KsGrid, owner As KsStyleObj)
            mGrid = grid
            mOwner = owner
        End Sub
        Private Sub Owned(setter As Action(Of KsCellObj))
            If mOwner Is Nothing Then mGrid.Changed() Else mOwner.Apply(setter)
        End Sub
        Public Property Alignment As StringAlignmentHV
            Get
                Return mAlignment
            End Get
            Set(value As StringAlignmentHV)
                mAlignment = value
                Owned(Sub(x) x.TextStyle.mAlignment = value)
            End Set
        End Property
        ' A .NET format string ("yyyy/MM/dd", "##,###,###") applied to the value when it is shown.
        Public Property FormatString As String
            Get
                Return mFormatString
            End Get
            Set(value As String)
                mFormatString = If(value, "")
                Owned(Sub(x) x.TextStyle.mFormatString = mFormatString)
            End Set
        End Property
        ' Points; 0 uses DefaultCell.TextStyle.FontSize, then the grid font.
        Public Property FontSize As Single
            Get
                Return mFontSize
            End Get
            Set(value As Single)
                mFontSize = value
                Owned(Sub(x) x.TextStyle.mFontSize = value)
            End Set
        End Property
    End Class

    ''' <summary>Settings shared by cells, rows and columns. A row or column writes each setting through to its cells.</summary>
    Public MustInherit Class KsStyleObj
        Friend ReadOnly mGrid As KsGrid
        Friend mBackColor As Color
        Friend mForeColor As Color
        Friend mCellType As CellTypes
        Friend mCanFocus As Boolean = True
        Friend mImeMode As ImeMode
        Friend mComboItem As String()
        Public ReadOnly Property TextStyle As KsTextStyle

        Friend Sub New(grid As KsGrid)
            mGrid = grid
            TextStyle = New KsTextStyle(grid, Me)
        End Sub
        Friend MustOverride Function Targets() As IEnumerable(Of KsCellObj)
        Friend Sub Apply(setter As Action(Of KsCellObj))
            For Each x In Targets()
                setter(x)
            Next
            mGrid.Changed()
        End Sub

        ' Color.Empty: the grid's default colour.
        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value
                Apply(Sub(x) x.mBackColor = value)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value
                Apply(Sub(x) x.mForeColor = value)
            End Set
        End Property
        Public Property CellType As CellTypes
            Get
                Return mCellType
            End Get
            Set(value As CellTypes)
                mCellType = value
                Apply(Sub(x) x.mCellType = value)
            End Set
        End Property
        Public Property CanFocus As Boolean
            Get
                Return mCanFocus
            End Get
            Set(value As Boolean)
                mCanFocus = value
                Apply(Sub(x) x.mCanFocus = value)
            End Set
        End Property
        Public Property ImeMode As ImeMode
            Get
                Return mImeMode
            End Get
            Set(value As ImeMode)
                mImeMode = value
                Apply(Sub(x) x.mImeMode = value)
            End Set
        End Property
        ' The list of a combo cell.
        Public Property ComboItem As String()
            Get
                Return mComboItem
            End Get
            Set(value As String())
                mComboItem = value
                Apply(Sub(x) x.mComboItem = value)
            End Set
        End Property
    End Class

    Public Class KsCellObj
        Inherits KsStyleObj
        Friend ReadOnly mR As Integer
        Friend ReadOnly mC As Integer
        Friend mValue As Object
        Friend mIcon As Icon
        Friend mMergeTop As Integer = -1   ' row of the cell merged down over this one, or -1
        Private mMergeDown As Integer

        Friend Sub New(grid As KsGrid, r As Integer, c As Integer)
            MyBase.New(grid)
            mR = r
            mC = c
        End Sub
        Friend Overrides Iterator Function Targets() As IEnumerable(Of KsCellObj)
            Yield Me
        End Function
        Public Property Value As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                mValue = value
                mGrid.CellValueChanged(Me)
            End Set
        End Property
        ' Number of rows below this cell that it covers.
        Public Property MergeDown As Integer
            Get
                Return mMergeDown
            End Get
            Set(value As Integer)
                For k = 1 To mMergeDown
                    Cover(k, -1)
                Next
                mMergeDown = value
                For k = 1 To value
                    Cover(k, mR)
                Next
                mGrid.Changed()
            End Set
        End Property
        Private Sub Cover(k As Integer, intTop As Integer)
            If mR + k < mGrid.Rows Then mGrid.mCells(mR + k, mC).mMergeTop = intTop
        End Sub
    End Class

    Public Class KsRowObj
        Inherits KsStyleObj
        Private ReadOnly mIndex As Integer
        Private mHeight As Integer
        Friend Sub New(grid As KsGrid, index As Integer)
            MyBase.New(grid)
            mIndex = index
        End Sub
        Friend Overrides Iterator Function Targets() As IEnumerable(Of KsCellObj)
            For c = 0 To mGrid.Cols - 1
                Yield mGrid.mCells(mIndex, c)
            Next
        End Function
        ' Pixels; DefaultCell.Height until set.
        Public Property Height As Integer
            Get
                Return If(mHeight > 0, mHeight, mGrid.DefaultCell.Height)
            End Get
            Set(value As Integer)
                mHeight = value
                mGrid.Changed()
            End Set
        End Property
    End Class

    Public Class KsColObj
        Inherits KsStyleObj
        Private ReadOnly mIndex As Integer
        Private mWidth As Integer = 64
        Private mVisible As Boolean = True
        Friend Sub New(grid As KsGrid, index As Integer)
            MyBase.New(grid)
            mIndex = index
        End Sub
        Friend Overrides Iterator Function Targets() As IEnumerable(Of KsCellObj)
            For r = 0 To mGrid.Rows - 1
                Yield mGrid.mCells(r, mIndex)
            Next
        End Function
        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                mWidth = value
                mGrid.Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                mGrid.Changed()
            End Set
        End Property
    End Class

    Public Class KsDefaultCellObj
        Private ReadOnly mGrid As KsGrid
        Private mHeight As Integer = 20
        Private mAppearance As CellFrameAppearance
        Public ReadOnly Property TextStyle As KsTextStyle
        Friend Sub New(grid As KsGrid)
            mGrid = grid
            TextStyle = New KsTextStyle(grid, Nothing)
        End Sub
        ' Height of rows without a height of their own.
        Public Property Height As Integer
            Get
                Return mHeight
            End Get
            Set(value As Integer)
                mHeight = value
                mGrid.Changed()
            End Set
        End Property
        ' Flat draws light grid lines, Border dark ones.
        Public Property Appearance As CellFrameAppearance
            Get
                Return mAppearance
            End Get
            Set(value As CellFrameAppearance)
                mAppearance = value
                mGrid.Changed()
            End Set
        End Property
    End Class

    Public Class KsValues
        Private ReadOnly mGrid As KsGrid
        Friend Sub New(grid As KsGrid)
            mGrid = grid
        End Sub
        ' The cell value as a string ("" when empty); setting it stores the string as the value.
        Public Property ValueString(row As Integer, col As Integer) As String
            Get
                Dim v = mGrid.Cell(row, col).Value
                Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString)
            End Get
            Set(value As String)
                mGrid.Cell(row, col).Value = value
            End Set
        End Property
        ' A picture shown in the cell, scaled to fit.
        Public Property Icon(row As Integer, col As Integer) As Icon
            Get
                Return mGrid.Cell(row, col).mIcon
            End Get
            Set(value As Icon)
                mGrid.Cell(row, col).mIcon = value
                mGrid.Changed()
            End Set
        End Property
    End Class

    Public Class KsGrid
        Inherits ContainerControl

        Public Event BeforeCellChange(sender As Object, e As CellChangeEventArgs)
        Public Event AfterCellChange(sender As Object, e As CellChangeEventArgs)
        Public Event Editer_Enter(sender As Object, e As EventArgs, CellType As CellTypes)
        Public Event Editer_Leave(sender As Object, e As EventArgs, CellType As CellTypes)
        Public Event Editer_TextChanged(sender As Object, e As EventArgs, CellType As CellTypes)
        Public Event Editer_CheckedChanged(sender As Object, e As EventArgs, CellType As CellTypes)
        ' Raised before the grid acts on the press, so a handler can cancel it with Mouse.Drag.Finish.
        Public Shadows Event MouseDown(sender As Object, e As CellMouseEventArgs)

        Public ReadOnly Property DefaultCell As KsDefaultCellObj
        Public ReadOnly Property Values As KsValues
        ' A new snapshot at each read: a caller keeping it across other calls keeps the cell it read.
        Public ReadOnly Property Focusing As Infrastructure.Focusing
            Get
                Return NewFocusing()
            End Get
        End Property
        Public ReadOnly Property User As New KsUser
        Public ReadOnly Property Grid As New KsGridLines
        Public ReadOnly Property Mouse As KsMouse
        ' False: the thumb of a scroll bar repaints only when released.
        Public Property DrawWithScrolling As Boolean = True

        Friend mCells(-1, -1) As KsCellObj
        Private ReadOnly mRowObjs As New List(Of KsRowObj)
        Private ReadOnly mColObjs As New List(Of KsColObj)
        Private mFixedRows, mFixedCols, mTopRow, mLeftCol As Integer
        Friend mRow As Integer = -1
        Friend mCol As Integer = -1
        Friend mFocusingMethod As FocusingMethods = FocusingMethods.Standard
        Friend mEnterEditableMethod As EnterEditableMethods = EnterEditableMethods.AnyProperty
        Friend mMovingDirectionOfFocus As MovingDirectionFocus = MovingDirectionFocus.Right
        Friend ReadOnly mText As New TextBox With {.BorderStyle = BorderStyle.None, .Visible = False, .TabStop = False}
        Friend ReadOnly mCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Visible = False, .TabStop = False}
        Friend ReadOnly mCheck As New CheckBox
        Private ReadOnly mSink As New Control With {.Bounds = New Rectangle(-10, -10, 1, 1)}
        Private ReadOnly mVScroll As New VScrollBar With {.Visible = False, .TabStop = False}
        Private ReadOnly mHScroll As New HScrollBar With {.Visible = False, .TabStop = False}
        Private mEditor As Control          ' the open editor, Nothing when not editing
        Private mLoadedText As String = ""
        Private mLoadedCombo As String = ""
        Private mLoading As Boolean
        Private mDirty As Boolean = True
        Private mDataW, mDataH As Integer   ' client area left for the cells
        Private mSizeCol, mSizeX, mSizeWidth As Integer
        Private ReadOnly mFonts As New Dictionary(Of Single, Font)

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            DefaultCell = New KsDefaultCellObj(Me)
            Values = New KsValues(Me)
            Mouse = New KsMouse(Me)
            Controls.AddRange(New Control() {mSink, mText, mCombo, mVScroll, mHScroll})
            AddHandler mSink.KeyPress, AddressOf Sink_KeyPress
            AddHandler mSink.KeyDown, Sub(s, e) If e.KeyCode = Keys.F2 Then BeginEdit("", False)
            AddHandler mText.TextChanged, AddressOf Editor_TextChanged
            AddHandler mCombo.SelectedIndexChanged, AddressOf Editor_TextChanged
            AddHandler mCheck.CheckedChanged, AddressOf Check_CheckedChanged
            ' A caller showing the text box itself (after clearing it on an input error) opens it on the current cell.
            AddHandler mText.VisibleChanged, Sub()
                                                 If mText.Visible AndAlso mEditor Is Nothing AndAlso mRow >= 0 Then
                                                     mEditor = mText
                                                     PlaceEditor()
                                                 End If
                                             End Sub
            AddHandler mVScroll.Scroll, AddressOf Bar_Scroll
            AddHandler mHScroll.Scroll, AddressOf Bar_Scroll
        End Sub

        ' The Kamoya grid overrides these so that its handlers, typed with the Kamoya classes, get Kamoya objects.
        Protected Overridable Function NewChangeArgs(intLastRow As Integer, intLastCol As Integer) As CellChangeEventArgs
            Return New CellChangeEventArgs(intLastRow, intLastCol)
        End Function
        Protected Overridable Function NewMouseArgs(intRow As Integer, intCol As Integer, e As MouseEventArgs) As CellMouseEventArgs
            Return New CellMouseEventArgs(intRow, intCol, e)
        End Function
        Protected Overridable Function NewFocusing() As Infrastructure.Focusing
            Return New Infrastructure.Focusing(Me)
        End Function

#Region "Size and cells"
        Public Property Rows As Integer
            Get
                Return mRowObjs.Count
            End Get
            Set(value As Integer)
                SetSize(value, Cols)
            End Set
        End Property
        Public Property Cols As Integer
            Get
                Return mColObjs.Count
            End Get
            Set(value As Integer)
                SetSize(Rows, value)
            End Set
        End Property
        Public Property FixedRows As Integer
            Get
                Return mFixedRows
            End Get
            Set(value As Integer)
                mFixedRows = value
                Changed()
            End Set
        End Property
        Public Property FixedCols As Integer
            Get
                Return mFixedCols
            End Get
            Set(value As Integer)
                mFixedCols = value
                Changed()
            End Set
        End Property
        ' First non-fixed row / column shown.
        Public Property TopRow As Integer
            Get
                Return Math.Max(mTopRow, mFixedRows)
            End Get
            Set(value As Integer)
                mTopRow = value
                Changed()
            End Set
        End Property
        Public Property LeftCol As Integer
            Get
                Return Math.Max(mLeftCol, mFixedCols)
            End Get
            Set(value As Integer)
                mLeftCol = value
                Changed()
            End Set
        End Property

        Public Function Cell(row As Integer, col As Integer) As KsCellObj
            Return mCells(row, col)
        End Function
        Public Function Row(index As Integer) As KsRowObj
            Return mRowObjs(index)
        End Function
        Public Function Col(index As Integer) As KsColObj
            Return mColObjs(index)
        End Function

        ' Cells, rows and columns inside both the old and the new size keep their values and settings.
        Private Sub SetSize(nr As Integer, nc As Integer)
            If mRow >= nr OrElse mCol >= nc Then SetNoFocus()
            Dim old = mCells
            ReDim mCells(nr - 1, nc - 1)
            For r = 0 To nr - 1
                For c = 0 To nc - 1
                    mCells(r, c) = If(r <= old.GetUpperBound(0) AndAlso c <= old.GetUpperBound(1), old(r, c), New KsCellObj(Me, r, c))
                Next
            Next
            Do While mRowObjs.Count < nr
                mRowObjs.Add(New KsRowObj(Me, mRowObjs.Count))
            Loop
            mRowObjs.RemoveRange(nr, mRowObjs.Count - nr)
            Do While mColObjs.Count < nc
                mColObjs.Add(New KsColObj(Me, mColObjs.Count))
            Loop
            mColObjs.RemoveRange(nc, mColObjs.Count - nc)
            Changed()
        End Sub

        Friend Sub Changed()
            mDirty = True
            Invalidate()
        End Sub

        Friend Sub CellValueChanged(objCell As KsCellObj)
            If objCell.mR = mRow AndAlso objCell.mC = mCol AndAlso mEditor Is Nothing Then LoadEditors()
            Changed()
        End Sub
#End Region

#Region "Focus and editing"
        ' Moves the focus and repaints. The events are raised as for a move by the user.
        Public Sub SetFocus(row As Integer, col As Integer, redraw As Boolean)
            If row < 0 OrElse row >= Rows OrElse col < 0 OrElse col >= Cols Then Return
            MoveTo(row, col)
            If redraw Then Draw()
        End Sub

        ' Commits an open editor (raising Editer_Leave) and leaves no cell focused. No cell change events.
        Public Sub SetNoFocus()
            EndEdit()
            mRow = -1
            mCol = -1
            LoadEditors()
            Invalidate()
        End Sub

        Public Sub Draw()
            UpdateScrollBars()
            Invalidate()
            Update()
        End Sub

        ' inPlace: commit the open editor through the events without moving.
        Private Function MoveTo(r As Integer, c As Integer, Optional inPlace As Boolean = False) As Boolean
            If r = mRow AndAlso c = mCol AndAlso Not inPlace Then Return True
            Dim e = NewChangeArgs(mRow, mCol)
            RaiseEvent BeforeCellChange(Me, e)
            If e.Cancel Then Return False
            EndEdit()
            mRow = r
            mCol = c
            LoadEditors()
            EnsureVisible(r, c)
            Invalidate()
            RaiseEvent AfterCellChange(Me, e)
            Return True
        End Function

        Private Function CanFocusCell(r As Integer, c As Integer) As Boolean
            Return r >= mFixedRows AndAlso c >= mFixedCols AndAlso r < Rows AndAlso c < Cols AndAlso mColObjs(c).Visible AndAlso mCells(r, c).mCanFocus
        End Function

        Private Function MoveFirst() As Boolean
            For r = mFixedRows To Rows - 1
                For c = mFixedCols To Cols - 1
                    If CanFocusCell(r, c) Then Return MoveTo(r, c)
                Next
            Next
            Return False
        End Function

        ' Steps by (dr, dc) to the next cell that can take the focus. With wrap, running off a row continues on the
        ' next row and running off a column on the next column. False when there is no such cell.
        Private Function MoveBy(dr As Integer, dc As Integer, wrap As Boolean) As Boolean
            If mRow < 0 Then Return MoveFirst()
            Dim r = mRow, c = mCol
            Do
                r += dr
                c += dc
                If wrap AndAlso dc <> 0 AndAlso (c >= Cols OrElse c < mFixedCols) Then c = If(dc > 0, mFixedCols, Cols - 1) : r += dc
                If wrap AndAlso dr <> 0 AndAlso (r >= Rows OrElse r < mFixedRows) Then r = If(dr > 0, mFixedRows, Rows - 1) : c += dr
                If r < mFixedRows OrElse r >= Rows OrElse c < mFixedCols OrElse c >= Cols Then Return False
            Loop Until CanFocusCell(r, c)
            MoveTo(r, c)
            Return True
        End Function

        Private Function Advance(dir As MovingDirectionFocus, back As Boolean) As Boolean
            Dim s = If(back, -1, 1)
            Select Case dir
                Case MovingDirectionFocus.Down
                    Return MoveBy(s, 0, False)
                Case MovingDirectionFocus.Right
                    Return MoveBy(0, s, True)
                Case Else
                    Return MoveBy(s, 0, True)
            End Select
        End Function

        ' Puts the focused cell's text into the editors, or empties them when no cell is focused.
        Private Sub LoadEditors()
            mLoading = True
            Dim objCell = If(mRow >= 0, mCells(mRow, mCol), Nothing)
            mText.Text = If(objCell Is Nothing, "", FormatValue(objCell.mValue, objCell.TextStyle.mFormatString))
            mCombo.Items.Clear()
            If objCell IsNot Nothing AndAlso objCell.mComboItem IsNot Nothing Then mCombo.Items.AddRange(objCell.mComboItem)
            mCombo.SelectedIndex = If(objCell Is Nothing, -1, mCombo.Items.IndexOf(If(objCell.mValue, "").ToString))
            mCheck.Checked = objCell IsNot Nothing AndAlso IsChecked(objCell.mValue)
            mLoadedText = mText.Text
            mLoadedCombo = mCombo.Text
            mLoading = False
        End Sub

        ' Opens the text or combo editor on the focused cell. strText replaces the text when blnReplace (a typed key).
        Private Function BeginEdit(strText As String, blnReplace As Boolean) As Boolean
            If mEditor IsNot Nothing Then Return True
            If mRow < 0 OrElse mFocusingMethod = FocusingMethods.ListView Then Return False
            Dim objCell = mCells(mRow, mCol)
            Select Case objCell.mCellType
                Case CellTypes.Text
                    mEditor = mText
                Case CellTypes.Combo
                    mEditor = mCombo
                Case Else
                    Return False
            End Select
            mEditor.ImeMode = objCell.mImeMode
            PlaceEditor()
            mEditor.Visible = True
            mEditor.Focus()
            RaiseEvent Editer_Enter(mEditor, EventArgs.Empty, objCell.mCellType)
            If mEditor Is mText Then
                If blnReplace Then mText.Text = strText
                If blnReplace Then mText.SelectionStart = mText.TextLength Else mText.SelectAll()
            ElseIf mEditor Is mCombo Then
                For i = 0 To mCombo.Items.Count - 1
                    If blnReplace AndAlso mCombo.Items(i).ToString.StartsWith(strText) Then mCombo.SelectedIndex = i : Exit For
                Next
            End If
            Return True
        End Function

        ' Commits the open editor into the cell and raises Editer_Leave. refocus: keep the keyboard in the grid.
        Private Sub EndEdit(Optional refocus As Boolean = True)
            If mEditor Is Nothing Then Return
            Dim ed = mEditor
            mEditor = Nothing
            Dim objCell = mCells(mRow, mCol)
            If ed.Text <> If(ed Is mText, mLoadedText, mLoadedCombo) Then objCell.Value = ed.Text
            If refocus AndAlso ed.ContainsFocus Then mSink.Focus()
            ed.Visible = False
            RaiseEvent Editer_Leave(ed, EventArgs.Empty, objCell.mCellType)
            Changed()
        End Sub

        Private Sub PlaceEditor()
            Dim objCell = mCells(mRow, mCol)
            Dim rc = CellRect(mRow, mCol)
            mEditor.Font = CellFont(objCell)
            If mEditor Is mText Then
                mText.TextAlign = {HorizontalAlignment.Left, HorizontalAlignment.Center, HorizontalAlignment.Right}(objCell.TextStyle.mAlignment Mod 3)
                rc.Inflate(-3, 0)
            End If
            mEditor.Bounds = New Rectangle(rc.X, rc.Y + (rc.Height - mEditor.Height) \ 2, rc.Width, mEditor.Height)
        End Sub

        Private Sub Toggle()
            If mRow < 0 OrElse mCells(mRow, mCol).mCellType <> CellTypes.CheckBox OrElse mFocusingMethod = FocusingMethods.ListView Then Return
            mCheck.Checked = Not mCheck.Checked
        End Sub

        Private Sub Check_CheckedChanged(sender As Object, e As EventArgs)
            If mLoading OrElse mRow < 0 Then Return
            mCells(mRow, mCol).Value = mCheck.Checked
            RaiseEvent Editer_CheckedChanged(mCheck, e, CellTypes.CheckBox)
        End Sub

        Private Sub Editor_TextChanged(sender As Object, e As EventArgs)
            If mLoading OrElse mRow < 0 Then Return
            RaiseEvent Editer_TextChanged(sender, e, mCells(mRow, mCol).mCellType)
        End Sub

        Private Sub Sink_KeyPress(sender As Object, e As KeyPressEventArgs)
            If mRow < 0 Then Return
            If e.KeyChar = " "c AndAlso mCells(mRow, mCol).mCellType = CellTypes.CheckBox Then
                Toggle()
                e.Handled = True
            ElseIf Not Char.IsControl(e.KeyChar) AndAlso BeginEdit(e.KeyChar, True) Then
                e.Handled = True
            End If
        End Sub

        ' Enter, Tab and the arrow keys, from the grid itself or from an open editor.
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim blnBack = (keyData And Keys.Shift) = Keys.Shift
            If (keyData And (Keys.Alt Or Keys.Control)) = Keys.None Then
                Select Case keyData And Keys.KeyCode
                    Case Keys.Enter
                        If mRow < 0 Then
                            MoveFirst()
                        ElseIf mEditor Is Nothing AndAlso mEnterEditableMethod = EnterEditableMethods.EnterOnly AndAlso BeginEdit("", False) Then
                        ElseIf Not Advance(User.MoveFocusWhenEnterKey, blnBack) AndAlso mEditor IsNot Nothing Then
                            MoveTo(mRow, mCol, True)
                        End If
                        Return True
                    Case Keys.Tab
                        If mRow >= 0 AndAlso Advance(mMovingDirectionOfFocus, blnBack) Then Return True
                    Case Keys.Up
                        MoveBy(-1, 0, False)
                        Return True
                    Case Keys.Down
                        MoveBy(1, 0, False)
                        Return True
                    Case Keys.Left
                        MoveBy(0, -1, False)
                        Return True
                    Case Keys.Right
                        MoveBy(0, 1, False)
                        Return True
                End Select
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ' The keyboard left the grid: commit the open editor.
        Protected Overrides Sub OnLeave(e As EventArgs)
            EndEdit(False)
            MyBase.OnLeave(e)
        End Sub
#End Region

#Region "Mouse"
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If Not ContainsFocus Then mSink.Focus()
            Dim r = HitIndex(True, e.Y), c = HitIndex(False, e.X)
            mSizeCol = If(r >= 0 AndAlso r < mFixedRows, EdgeAt(e.X), -1)
            Mouse.SizeAdjuster.Active = mSizeCol >= 0 AndAlso e.Button = MouseButtons.Left
            Mouse.Drag.Active = Not Mouse.SizeAdjuster.Active AndAlso r >= 0 AndAlso c >= 0
            If mSizeCol >= 0 Then mSizeX = e.X : mSizeWidth = mColObjs(mSizeCol).Width
            RaiseEvent MouseDown(Me, NewMouseArgs(r, c, e))
            If Mouse.Drag.Active AndAlso e.Button = MouseButtons.Left AndAlso CanFocusCell(r, c) Then
                Dim blnWasCurrent = r = mRow AndAlso c = mCol
                If MoveTo(r, c) Then
                    ' A check cell toggles on click; a click on the focused cell opens its editor.
                    If mCells(r, c).mCellType = CellTypes.CheckBox Then
                        Toggle()
                    ElseIf blnWasCurrent AndAlso BeginEdit("", False) AndAlso mEditor Is mCombo Then
                        mCombo.DroppedDown = True
                    End If
                End If
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If Mouse.SizeAdjuster.Active Then
                mColObjs(mSizeCol).Width = Math.Max(4, mSizeWidth + e.X - mSizeX)
            ElseIf e.Button = MouseButtons.None Then
                Dim r = HitIndex(True, e.Y)
                Cursor = If(r >= 0 AndAlso r < mFixedRows AndAlso EdgeAt(e.X) >= 0, Cursors.VSplit, Cursors.Default)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            Mouse.Drag.Active = False
            Mouse.SizeAdjuster.Active = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            mTopRow = Math.Max(mFixedRows, TopRow - Math.Sign(e.Delta) * 3)
            Scrolled()
            MyBase.OnMouseWheel(e)
        End Sub

        Private Sub Bar_Scroll(sender As Object, e As ScrollEventArgs)
            If e.Type = ScrollEventType.ThumbTrack AndAlso Not DrawWithScrolling Then Return
            If sender Is mVScroll Then mTopRow = e.NewValue Else mLeftCol = e.NewValue
            Scrolled()
        End Sub

        Private Sub Scrolled()
            UpdateScrollBars()
            If mEditor IsNot Nothing Then PlaceEditor()
            Invalidate()
        End Sub

        ' Column whose right border is under x, or -1.
        Private Function EdgeAt(x As Integer) As Integer
            For Each p In ShownList(False)
                If Math.Abs(x - (p.Y + Extent(False, p.X))) <= 3 Then Return p.X
            Next
            Return -1
        End Function
#End Region

#Region "Layout"
        Private Function Extent(isRow As Boolean, i As Integer) As Integer
            If isRow Then Return mRowObjs(i).Height
            Return If(mColObjs(i).Visible, mColObjs(i).Width, 0)
        End Function

        Private Function FixedExtent(isRow As Boolean) As Integer
            Dim p = 0
            For k = 0 To Math.Min(If(isRow, mFixedRows, mFixedCols), If(isRow, Rows, Cols)) - 1
                p += Extent(isRow, k)
            Next
            Return p
        End Function

        ' Pixel position of row/col i for the current scroll position (negative when scrolled above).
        Private Function Pos(isRow As Boolean, i As Integer) As Integer
            Dim f = If(isRow, mFixedRows, mFixedCols), first = If(isRow, TopRow, LeftCol)
            Dim p = 0
            For k = 0 To Math.Min(i, f) - 1
                p += Extent(isRow, k)
            Next
            If i < f Then Return p
            For k = first To i - 1
                p += Extent(isRow, k)
            Next
            For k = i To first - 1
                p -= Extent(isRow, k)
            Next
            Return p
        End Function

        Private Function CellRect(r As Integer, c As Integer) As Rectangle
            Return New Rectangle(Pos(False, c), Pos(True, r), Extent(False, c), Extent(True, r))
        End Function

        ' Rows or cols on screen: X = index, Y = pixel position.
        Private Function ShownList(isRow As Boolean) As List(Of Point)
            Dim n = If(isRow, Rows, Cols), f = If(isRow, mFixedRows, mFixedCols), first = If(isRow, TopRow, LeftCol)
            Dim lst As New List(Of Point), p = 0
            For i = 0 To n - 1
                If i >= f AndAlso i < first Then Continue For
                If p >= If(isRow, mDataH, mDataW) Then Exit For
                If Extent(isRow, i) > 0 Then lst.Add(New Point(i, p))
                p += Extent(isRow, i)
            Next
            Return lst
        End Function

        Private Function HitIndex(isRow As Boolean, p As Integer) As Integer
            For Each q In ShownList(isRow)
                If p >= q.Y AndAlso p < q.Y + Extent(isRow, q.X) Then Return q.X
            Next
            Return -1
        End Function

        ' First scrolled index that still shows the last row/col.
        Private Function LastStart(isRow As Boolean) As Integer
            Dim n = If(isRow, Rows, Cols), f = If(isRow, mFixedRows, mFixedCols)
            Dim avail = If(isRow, mDataH, mDataW) - FixedExtent(isRow), k = n
            Do While k > f AndAlso Extent(isRow, k - 1) <= avail
                avail -= Extent(isRow, k - 1)
                k -= 1
            Loop
            Return Math.Max(f, Math.Min(k, n - 1))
        End Function

        ' First scrolled index that shows row/col i.
        Private Function Reveal(isRow As Boolean, i As Integer) As Integer
            Dim f = If(isRow, mFixedRows, mFixedCols), first = If(isRow, TopRow, LeftCol)
            If i < f Then Return first
            If i < first Then Return i
            Dim avail = If(isRow, mDataH, mDataW) - FixedExtent(isRow), used = 0
            For k = first To i
                used += Extent(isRow, k)
            Next
            Do While used > avail AndAlso first < i
                used -= Extent(isRow, first)
                first += 1
            Loop
            Return first
        End Function

        Private Sub EnsureVisible(r As Integer, c As Integer)
            UpdateScrollBars()
            mTopRow = Reveal(True, r)
            mLeftCol = Reveal(False, c)
            UpdateScrollBars()
        End Sub

        Private Sub UpdateScrollBars()
            mDirty = False
            Dim sw = SystemInformation.VerticalScrollBarWidth, sh = SystemInformation.HorizontalScrollBarHeight
            Dim th = 0, tw = 0
            For k = 0 To Rows - 1
                th += Extent(True, k)
            Next
            For k = 0 To Cols - 1
                tw += Extent(False, k)
            Next
            Dim needH = tw > ClientSize.Width
            Dim needV = th > ClientSize.Height - If(needH, sh, 0)
            needH = tw > ClientSize.Width - If(needV, sw, 0)
            mDataW = ClientSize.Width - If(needV, sw, 0)
            mDataH = ClientSize.Height - If(needH, sh, 0)
            SetBar(mVScroll, needV, New Rectangle(mDataW, 0, sw, mDataH), True)
            SetBar(mHScroll, needH, New Rectangle(0, mDataH, mDataW, sh), False)
        End Sub

        Private Sub SetBar(bar As ScrollBar, need As Boolean, bounds As Rectangle, isRow As Boolean)
            Dim f = If(isRow, mFixedRows, mFixedCols), last = LastStart(isRow)
            If isRow Then mTopRow = Math.Min(TopRow, last) Else mLeftCol = Math.Min(LeftCol, last)
            bar.Visible = need
            If Not need Then Return
            bar.Bounds = bounds
            bar.Minimum = f
            bar.LargeChange = Math.Max(1, If(isRow, Rows, Cols) - last)
            bar.Maximum = Math.Max(f, last + bar.LargeChange - 1)
            bar.Value = If(isRow, TopRow, LeftCol)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            Changed()
            MyBase.OnResize(e)
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            mFonts.Clear()
            Changed()
            MyBase.OnFontChanged(e)
        End Sub
#End Region

#Region "Painting"
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If mDirty Then UpdateScrollBars()
            Dim g = e.Graphics
            g.Clear(BackColor)
            g.SetClip(New Rectangle(0, 0, mDataW, mDataH))
            Dim lstCols = ShownList(False)
            For Each rp In ShownList(True)
                For Each cp In lstCols
                    DrawCell(g, rp.X, cp.X, New Rectangle(cp.Y, rp.Y, Extent(False, cp.X), Extent(True, rp.X)))
                Next
            Next
        End Sub

        Private Sub DrawCell(g As Graphics, r As Integer, c As Integer, rc As Rectangle)
            Dim objCell = mCells(r, c)
            If objCell.mMergeTop >= 0 Then
                ' A covered cell is painted by its merged cell, or here when that cell has scrolled away.
                Dim m = objCell.mMergeTop
                If m < mFixedRows OrElse m >= TopRow OrElse r <> TopRow Then Return
                r = m
                objCell = mCells(r, c)
                rc.Y = Pos(True, r)
            End If
            For k = 1 To objCell.MergeDown
                If r + k < Rows Then rc.Height += Extent(True, r + k)
            Next
            Dim blnFixed = r < mFixedRows OrElse c < mFixedCols
            Dim blnListView = mFocusingMethod = FocusingMethods.ListView
            Dim back = objCell.mBackColor, fore = objCell.mForeColor
            If back.IsEmpty Then back = If(blnFixed AndAlso Grid.FixedLineBackColorAutoSet, SystemColors.Control, SystemColors.Window)
            If fore.IsEmpty Then fore = SystemColors.WindowText
            If blnListView AndAlso r = mRow AndAlso Not blnFixed Then back = SystemColors.Highlight : fore = SystemColors.HighlightText
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rc)
            End Using
            Dim inner = Rectangle.Inflate(rc, -2, -1)
            If objCell.mIcon IsNot Nothing Then
                Dim s = Math.Min(inner.Width, inner.Height)
                g.DrawIcon(objCell.mIcon, New Rectangle(inner.X + (inner.Width - s) \ 2, inner.Y + (inner.Height - s) \ 2, s, s))
            ElseIf objCell.mCellType = CellTypes.CheckBox AndAlso Not blnFixed Then
                ControlPaint.DrawCheckBox(g, New Rectangle(rc.X + (rc.Width - 13) \ 2, rc.Y + (rc.Height - 13) \ 2, 13, 13),
                                          If(IsChecked(objCell.mValue), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            Else
                Using b As New SolidBrush(fore), sf As New StringFormat With {.Alignment = CType(objCell.TextStyle.mAlignment Mod 3, StringAlignment),
                                                                             .LineAlignment = CType(objCell.TextStyle.mAlignment \ 3, StringAlignment),
                                                                             .Trimming = StringTrimming.EllipsisCharacter}
                    g.DrawString(FormatValue(objCell.mValue, objCell.TextStyle.mFormatString), CellFont(objCell), b, inner, sf)
                End Using
            End If
            Using p As New Pen(If(DefaultCell.Appearance = CellFrameAppearance.Border, SystemColors.ControlDark, Color.LightGray))
                g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            End Using
            If r = mRow AndAlso c = mCol AndAlso Not blnListView Then
                If objCell.mCellType = CellTypes.Combo AndAlso mEditor Is Nothing Then
                    ControlPaint.DrawComboButton(g, New Rectangle(rc.Right - 17, rc.Y + 2, 15, rc.Height - 4), ButtonState.Flat)
                End If
                Using p As New Pen(SystemColors.Highlight, 2)
                    g.DrawRectangle(p, rc.X + 1, rc.Y + 1, rc.Width - 3, rc.Height - 3)
                End Using
            End If
        End Sub

        Private Function CellFont(objCell As KsCellObj) As Font
            Dim size = objCell.TextStyle.mFontSize
            If size <= 0 Then size = DefaultCell.TextStyle.mFontSize
            If size <= 0 Then size = Font.SizeInPoints
            Dim f As Font = Nothing
            If Not mFonts.TryGetValue(size, f) Then
                f = New Font(Font.FontFamily, size, Font.Style, GraphicsUnit.Point)
                mFonts(size) = f
            End If
            Return f
        End Function

        ' Text shown for a value: dates and numbers go through the format string, anything else is shown as it is.
        Friend Shared Function FormatValue(v As Object, strFormat As String) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If strFormat <> "" Then
                If TypeOf v Is Date OrElse (Not IsNumeric(v) AndAlso IsDate(v)) Then Return CDate(v).ToString(strFormat)
                If IsNumeric(v) AndAlso TypeOf v IsNot Boolean AndAlso strFormat.IndexOfAny("yMd".ToCharArray) < 0 Then Return CDec(v).ToString(strFormat)
            End If
            Return v.ToString
        End Function

        Private Shared Function IsChecked(v As Object) As Boolean
            Try
                Return v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso v.ToString <> "" AndAlso CBool(v)
            Catch ex As InvalidCastException
                Return False
            End Try
        End Function
#End Region

    End Class

End Namespace
