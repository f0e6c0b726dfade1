<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGageSetup
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboInput15 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass15 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtGageName31 As InputEx.InputEx
    Friend WithEvents txtGageName30 As InputEx.InputEx
    Friend WithEvents txtGageName29 As InputEx.InputEx
    Friend WithEvents txtGageName28 As InputEx.InputEx
    Friend WithEvents txtGageName27 As InputEx.InputEx
    Friend WithEvents txtGageName26 As InputEx.InputEx
    Friend WithEvents txtGageName25 As InputEx.InputEx
    Friend WithEvents txtGageName24 As InputEx.InputEx
    Friend WithEvents txtGageName23 As InputEx.InputEx
    Friend WithEvents txtGageName22 As InputEx.InputEx
    Friend WithEvents txtGageName21 As InputEx.InputEx
    Friend WithEvents cboInput35 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass35 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput34 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass34 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput33 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass33 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput32 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass32 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput31 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass31 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput30 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass30 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInput29 As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass29 As System.Windows.Forms.ComboBox
    Friend WithEvents txtGageName55 As InputEx.InputEx
    Friend WithEvents txtGageName54 As InputEx.InputEx
    Friend WithEvents txtGageName53 As InputEx.InputEx
    Friend WithEvents txtGageName52 As InputEx.InputEx
    Friend WithEvents txtGageName51 As InputEx.InputEx
    Friend WithEvents txtGageName50 As InputEx.InputEx
    Friend WithEvents txtGageName49 As InputEx.InputEx
    Friend WithEvents txtGageName48 As InputEx.InputEx
    Friend WithEvents txtGageName47 As InputEx.InputEx
    Friend WithEvents txtGageName46 As InputEx.InputEx
    Friend WithEvents txtGageName45 As InputEx.InputEx
    Friend WithEvents txtGageName44 As InputEx.InputEx
    Friend WithEvents txtGageName43 As InputEx.InputEx
    Friend WithEvents txtGageName42 As InputEx.InputEx
    Friend WithEvents txtGageName41 As InputEx.InputEx
    Friend WithEvents txtGageName75 As InputEx.InputEx
    Friend WithEvents txtGageName74 As InputEx.InputEx
    Friend WithEvents txtGageName73 As InputEx.InputEx
    Friend WithEvents txtGageName72 As InputEx.InputEx
    Friend WithEvents txtGageName71 As InputEx.InputEx
    Friend WithEvents txtGageName70 As InputEx.InputEx
    Friend WithEvents txtGageName69 As InputEx.InputEx
    Friend WithEvents txtGageName68 As InputEx.InputEx
    Friend WithEvents txtGageName67 As InputEx.InputEx
    Friend WithEvents txtGageName66 As InputEx.InputEx
    Friend WithEvents txtGageName65 As InputEx.InputEx
    Friend WithEvents txtGageName64 As InputEx.InputEx
    Friend WithEvents txtGageName63 As InputEx.InputEx
    Friend WithEvents txtGageName62 As InputEx.InputEx
    Friend WithEvents txtGageName61 As InputEx.InputEx
End Class
