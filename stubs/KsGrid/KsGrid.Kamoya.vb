' Stand-in for the KsGrid grid control, namespace KamoyaSolutions.KsGrid, written from its callers (frmMaster,
' frmPayControl, frmSalesFree, frmSplitSetup). It is the same control as EvrenexSolutions.KsGrid: the Kamoya grid
' derives from it, so it can be passed to the Evrenex-typed helpers in clsDataView, and it raises Kamoya-typed
' arguments so that handlers declared with the Kamoya classes receive them. Enums repeat the Evrenex values.
Namespace KamoyaSolutions.KsGrid

    Public Enum CellTypes
        Text = 0
        TextBox = 0
        Combo = 1
        ComboBox = 1
        CheckBox = 2
        Label = 3
    End Enum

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

    Public Enum FocusingMethods
        Standard = 0
        ListView = 1
        SingleCell = 2
        CornersForFocusCol = 3
    End Enum

    Public Enum EnterEditableMethods
        AnyProperty = 0
        EnterOnly = 1
        CheckAndEdit = 2
    End Enum

    Public Enum MovingDirectionFocus
        Down = 0
        Right = 1
        RightDown = 2
    End Enum

    Public Enum CellFrameAppearance
        Flat = 0
        Border = 1
    End Enum

    ' Only passed by frmPayControl as column definition codes; pictures are always drawn to fit the cell.
    Public Enum PictureDisplayPositions
        BestFit = 0
    End Enum

    Public Enum eLengthCharacter
        Zen = 0
    End Enum

    Public Class CellChangeEventArgs
        Inherits Global.EvrenexSolutions.KsGrid.CellChangeEventArgs
        Public Sub New(intLastRow As Integer, intLastCol As Integer)
            MyBase.New(intLastRow, intLastCol)
        End Sub
    End Class

    Public Class CellMouseEventArgs
        Inherits Global.EvrenexSolutions.KsGrid.CellMouseEventArgs
        Public Sub New(intRow As Integer, intCol As Integer, e As MouseEventArgs)
            MyBase.New(intRow, intCol, e)
        End Sub
    End Class

    Namespace Infrastructure
        Public Class Focusing
            Inherits Global.EvrenexSolutions.KsGrid.Infrastructure.Focusing
            Public Sub New(grid As Global.EvrenexSolutions.KsGrid.KsGrid)
                MyBase.New(grid)
            End Sub
        End Class
    End Namespace

    Public Class KsGrid
        Inherits Global.EvrenexSolutions.KsGrid.KsGrid

        Protected Overrides Function NewChangeArgs(intLastRow As Integer, intLastCol As Integer) As Global.EvrenexSolutions.KsGrid.CellChangeEventArgs
            Return New CellChangeEventArgs(intLastRow, intLastCol)
        End Function
        Protected Overrides Function NewMouseArgs(intRow As Integer, intCol As Integer, e As MouseEventArgs) As Global.EvrenexSolutions.KsGrid.CellMouseEventArgs
            Return New CellMouseEventArgs(intRow, intCol, e)
        End Function
        Protected Overrides Function NewFocusing() As Global.EvrenexSolutions.KsGrid.Infrastructure.Focusing
            Return New Infrastructure.Focusing(Me)
        End Function
    End Class

End Namespace
