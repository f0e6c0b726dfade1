' Declares part of a Windows form, holding a toolbar button, per-form state fields and the
' disposal of its component container.
Option Strict On
Option Explicit On

Imports System
Imports Microsoft.VisualBasic
Imports Npgsql

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUserGage
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdPrivew As System.Windows.Forms.ToolStripButton

    Private clsCtl As New clsControlEnabel

    'データ変更有無
    Private blnDataChanged As Boolean = False

    'プロセス名
    Private strProcessName As String
    Private shtUserIndex As Short       'USER INDEX
    Private objPrimaryKey As Object     'キーワード

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposal of the container is skipped when it was never assigned, or when called with
            ' disposing False, as from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its own resources even if disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
