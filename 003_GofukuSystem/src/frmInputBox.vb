' Shows a one-field input dialog and hands the typed value back to the caller through the owner
' form's Tag. The caller sets the write-only properties first, then shows the form with an owner.
' Load copies those settings into txtInput. OK stores the trimmed text in Owner.Tag, and Cancel
' just closes.
Imports InputEx.InputEx
Public Class frmInputBox

    ''' <summary>
    ''' These fields are only read in Load, so a property set after the form has loaded has no
    ''' effect on the input box.
    ''' </summary>
    Private strCaption As String = ""
    Private strMessage As String = ""
    Private eInputMode As InputEx.InputEx.eInputMode = eInputMode.AllCharInput
    Private dblInputLength As Double = 10
    Private eInputIMEMode As Windows.Forms.ImeMode = Windows.Forms.ImeMode.Disable
    Private eInputCharacterCasing As InputEx.InputEx.eCharacterCast = eCharacterCast.None
    Private strInputDefaultValue As String = ""

    Public WriteOnly Property Caption() As String
        Set(ByVal Value As String)
            strCaption = Value
        End Set
    End Property

    Public WriteOnly Property Message() As String
        Set(ByVal Value As String)
            strMessage = Value
        End Set
    End Property

    Public WriteOnly Property InputMode() As InputEx.InputEx.eInputMode
        Set(ByVal Value As InputEx.InputEx.eInputMode)
            eInputMode = Value
        End Set
    End Property

    Public WriteOnly Property InputLength() As Double
        Set(ByVal Value As Double)
            dblInputLength = Value
        End Set
    End Property

    Public WriteOnly Property InputIMEMode() As Windows.Forms.ImeMode
        Set(ByVal Value As Windows.Forms.ImeMode)
            eInputIMEMode = Value
        End Set
    End Property

    Public WriteOnly Property InputCharacterCasing() As InputEx.InputEx.eCharacterCast
        Set(ByVal Value As InputEx.InputEx.eCharacterCast)
            eInputCharacterCasing = Value
        End Set
    End Property

    Public WriteOnly Property InputDefaultValue() As String
        Set(ByVal Value As String)
            strInputDefaultValue = Value
        End Set
    End Property

    Private Sub frmInputBox_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The form disposes itself on every close, so each instance can be shown once, and the
        ' result must be read from the owner's Tag.
        Me.Dispose()

    End Sub

    Private Sub frmInputBox_Load(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles MyBase.Load

        basUtility.basInpexControlInvalidCharacterSet(Me)
        ' Clearing Tag here means a close by Cancel or the title-bar close returns "", the same as
        ' OK with blank input.
        Me.Owner.Tag = ""
        Me.Text = strCaption
        lblMessage.Text = strMessage
        txtInput.inpExMode = eInputMode
        txtInput.inpExLength = dblInputLength
        txtInput.ImeMode = eInputIMEMode
        txtInput.inpExCharacterCasing = eInputCharacterCasing
        txtInput.inpExValue = strInputDefaultValue
        txtInput.Focus()

    End Sub

    Private Sub cmdCancel_Click(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal Sender As System.Object, ByVal E As System.EventArgs) Handles cmdOK.Click

        ' Trim drops outer spaces, so "  abc " comes back as "abc".
        Me.Owner.Tag = Trim(txtInput.inpExValue)
        Me.Close()

    End Sub

End Class
