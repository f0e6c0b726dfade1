' Declares the customer search form, with caption 顧客検索, its designer controls and the state it
' keeps for searching. Search choices are held in two arrays that match by position: one of
' display labels and one of column names or PostgreSQL expressions. A 50-slot condition array, a
' clsDataView list helper and grid tag structures are kept as form fields. Dispose releases the
' designer components before the base form.
Imports InputEx
Imports Npgsql
Imports EvrenexSolutions.KsGrid
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUserSearch
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboSearchItem3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboSearchItem2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three cboSearchItem combo boxes line up with the three groups of labels declared around
    ''' them.
    ''' </summary>
    Friend WithEvents cboSearchItem1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ksgList As EvrenexSolutions.KsGrid.KsGrid
    Friend WithEvents cboCheck As System.Windows.Forms.ComboBox
    Friend WithEvents cboMemberShip As System.Windows.Forms.ComboBox
    Friend WithEvents cboHouse As System.Windows.Forms.ComboBox

    Private clsCtl As New clsControlEnabel

    'メッセージ作成
    Private strMessageBoxCaption As String = "顧客検索"

    Private usrGrid As clsDataView.usrSplitColumnsTag
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    Private clsList As New clsDataView
    Private txtThisInpBox As InputEx.InputEx

    Private strThisSearchItem As String
    ''' <summary>
    ''' Labels for the last three entries are read from usrEnviron(11) to usrEnviron(13) while the
    ''' form is being constructed, so usrEnviron must already be filled before the form is created.
    ''' </summary>
    Private strSearchItem() As String = {"名簿名", "電話番号", "管理番号", "担当者", "紹介者", "住居", "郵便番号", "住所", "最新買上年度", "買上実績", "検索ワード" _
                                         , "年齢", "誕生月", "続柄", "職業", "共通摘要", "個人摘要", "成人年度" _
                                         , usrEnviron(11).strValue _
                                         , usrEnviron(12).strValue _
                                         , usrEnviron(13).strValue _
                                        }

    ''' <summary>
    ''' Has 21 entries, the same count as strSearchItem, and entry i here matches label i there. For
    ''' example, index 11 (年齢) is whole years of age, so a birthday one day short of 25 years gives
    ''' 24.
    ''' </summary>
    Private strSearchField() As String = {"MemberShip", "TelNo", "UserControlCode", "ChageMenberCode", "IntroductionMenberCode", "HouseRenge", "ZipCode", "Address", "HotSalesYear", "F_GetSalesResult", "AriaCode" _
                                         , "extract(year from age(current_date,Berthday))", "to_number(to_char(Berthday,'MM'),'99')", "RelationCode", "JobCode", "Comment", "MenberComment", "GroupupYear" _
                                         , "Check1" _
                                         , "Check2" _
                                         , "Check3" _
                                        }

    ''' <summary>
    ''' Declared with upper bound 49, so it has slots 0 to 49.
    ''' </summary>
    Private usrCondition(49) As usrConditionTag

    Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer created no container, so the check avoids
            ' calling Dispose on nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
