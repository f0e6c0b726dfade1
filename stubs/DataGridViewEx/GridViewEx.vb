' DataGridViewEx.GridViewEx: stands in for the third-party grid of the same name, whose
' original is not available. Written from its callers in 003_GofukuSystem/src: the one-row
' filter bar (grdFilter) above the list grids of frmLedger, frmList and frmUserSearchList,
' built by clsDataView.dgvFilterLineAttch with ScrollBars.None.
Namespace DataGridViewEx

    ''' <summary>
    ''' DataGridView whose HorizontalScrollingOffset can be set without a scroll bar and
    ''' raises Scroll when it changes, so the list grid can follow it (grdFilter_Scroll).
    ''' </summary>
    Public Class GridViewEx
        Inherits DataGridView

        Private blnScrolled As Boolean

        Public Shadows Property HorizontalScrollingOffset As Integer
            Get
                Return MyBase.HorizontalScrollingOffset
            End Get
            Set(ByVal value As Integer)
                Dim intOld As Integer = MyBase.HorizontalScrollingOffset
                If value = intOld Then Exit Property
                Dim e As New ScrollEventArgs(ScrollEventType.ThumbPosition, intOld, value, ScrollOrientation.HorizontalScroll)
                blnScrolled = False
                ' Mono only stores the offset; its own scroll bar handler moves the columns.
                Dim miScroll As Reflection.MethodInfo = GetType(DataGridView).GetMethod("OnHScrollBarScroll", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                If miScroll IsNot Nothing Then
                    miScroll.Invoke(Me, New Object() {HorizontalScrollBar, e})
                Else
                    Try
                        MyBase.HorizontalScrollingOffset = value
                    Catch ex As ArgumentOutOfRangeException
                        ' The list can scroll further than the bar (its vertical scroll bar).
                        Exit Property
                    End Try
                End If
                If Not blnScrolled Then OnScroll(e)
            End Set
        End Property

        Protected Overrides Sub OnScroll(ByVal e As ScrollEventArgs)
            blnScrolled = True
            MyBase.OnScroll(e)
        End Sub

    End Class

End Namespace
