' PLACEHOLDER: replaced by issue 8's work.
Partial Public Class frmGageSetup
    Private Sub subControlInit(ByVal frm As Form)
    End Sub
End Class
