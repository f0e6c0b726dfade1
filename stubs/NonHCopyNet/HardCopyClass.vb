' NonHCopyNet.HardCopyClass: stands in for the third-party screen hard-copy library, whose
' original is not available. Written from its caller in 003_GofukuSystem/src
' (frmUserGage.Events.vb, the "画面印刷" choice of the print dialog).
Namespace NonHCopyNet

    ''' <summary>Prints an image of the active form.</summary>
    Public Class HardCopyClass

        Private bmpForm As Bitmap
        Private blnFit As Boolean

        ''' <summary>
        ''' Captures the client area of Form.ActiveForm from the screen (Mono's DrawToBitmap
        ''' leaves out child controls) and prints it through pd (its page settings apply).
        ''' blnFitToPage: True scales the image to the printable area, False prints it at
        ''' screen size (1 pixel = 1/100 inch).
        ''' </summary>
        Public Sub HardCopy(ByVal blnFitToPage As Boolean, ByVal pd As Printing.PrintDocument)
            Dim frm As Form = Form.ActiveForm
            ' Without a window manager (Xvfb) no form is active: take the newest open form.
            If frm Is Nothing AndAlso Application.OpenForms.Count > 0 Then frm = Application.OpenForms(Application.OpenForms.Count - 1)
            If frm Is Nothing Then Exit Sub
            blnFit = blnFitToPage
            Dim rctForm As Rectangle = frm.RectangleToScreen(frm.ClientRectangle)
            bmpForm = New Bitmap(rctForm.Width, rctForm.Height)
            Try
                Using g As Graphics = Graphics.FromImage(bmpForm)
                    g.CopyFromScreen(rctForm.Location, Point.Empty, rctForm.Size)
                End Using
                AddHandler pd.PrintPage, AddressOf pd_PrintPage
                pd.Print()
            Finally
                RemoveHandler pd.PrintPage, AddressOf pd_PrintPage
                bmpForm.Dispose()
            End Try
        End Sub

        Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
            Dim rctArea As Rectangle = e.MarginBounds
            Dim sngScale As Single = 1
            If blnFit Then sngScale = Math.Min(rctArea.Width / bmpForm.Width, rctArea.Height / bmpForm.Height)
            e.Graphics.DrawImage(bmpForm, rctArea.Left, rctArea.Top, bmpForm.Width * sngScale, bmpForm.Height * sngScale)
            e.HasMorePages = False
        End Sub

    End Class

End Namespace
