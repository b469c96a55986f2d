' Declares a Windows Forms form whose constructor builds its controls and whose Dispose override
' releases the designer component container before the base form. The text boxes, combo boxes,
' buttons and labels are WithEvents fields, and the rest of the shared state is held in fields
' too: two SQL Server Compact connections to database files under the data directory, a command, a
' data adapter, a data set, string and integer arrays used as working storage, and flags. The
' connections are created together with each form instance.
Imports System.Windows.Forms

Imports System.Data.SqlServerCe.SqlCeCommand
Imports System.Data.SqlClient.SqlCommand

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Anag_Mod_Ins
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls, and until it has run every WithEvents
    ''' control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization and managed objects must
            ' not be touched, and components stays Nothing when the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles receive these controls' events, and assigning
    ''' a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents txt_Oper_I As System.Windows.Forms.TextBox
    Friend WithEvents txt_Club_I As System.Windows.Forms.TextBox
    Friend WithEvents txt_Uni_I As System.Windows.Forms.TextBox
    Friend WithEvents txt_Pref_I As System.Windows.Forms.TextBox
    Friend WithEvents cmb_Pvrt As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Salv_02 As System.Windows.Forms.Button
    Friend WithEvents lbl_Avvi_I As System.Windows.Forms.Label
    Friend WithEvents lbl_Ins_Mod As System.Windows.Forms.Label
    Friend WithEvents cmb_Country_I As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents btn_Abil As System.Windows.Forms.Button
    Friend WithEvents btn_Delet As System.Windows.Forms.Button
    Friend WithEvents lbl_Op As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_Na As System.Windows.Forms.Label
    Friend WithEvents lbl_Anz As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_Itu As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Anni As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Pn As System.Windows.Forms.Label
    Friend WithEvents lbl_Pa As System.Windows.Forms.Label
    Friend WithEvents lbl_Pw As System.Windows.Forms.Label
    Friend WithEvents lbl_Pi As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Id As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both connections are constructed at field initialization, so each form instance owns its own
    ''' pair, and |DataDirectory| is resolved to the application's data directory when the
    ''' connection is opened.
    ''' </summary>
    Dim X_Con_Ita As New System.Data.SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Dbg As New System.Data.SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")

    Dim X_Esci As Boolean = False
    Dim X_Form_Num As Integer = 5
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    Dim x_Error As Boolean
    Dim X_Err_Num As Integer
    Dim X_Cmd As System.Data.SqlServerCe.SqlCeCommand
    Dim myDA As System.Data.SqlServerCe.SqlCeDataAdapter
    Dim myDataSet As DataSet
    ''' <summary>
    ''' A VB array bound is the upper index, so sSQL(20) holds 21 strings at indices 0 to 20,
    ''' X_Insert_S(30) holds 31, and X_Old_S(35) holds 36.
    ''' </summary>
    Dim sSQL(20) As String
    Dim X_Call_Cerc As String
    Dim X_Prov_Cer As String
    Dim X_Reg_Cer As String

    Dim X_Nome As String = ""
    Dim X_Abil(4) As String
    Dim X_Pref_C As Integer
    Dim X_Last_chr As String = ""
    Dim X_Insert_S(30) As String
    Dim X_Insert_N(5) As Integer
    Dim X_Update_S(30) As String
    Dim X_Update_N(5) As Integer
    Dim X_Old_S(35) As String

    Dim X_St_Cer As String
    Dim X_Control_Ema As Boolean
    Dim X_Delet As Boolean
    Dim X_Id_Dir As Integer

    Dim X_Riprist As Boolean = False

    ''' <summary>
    ''' Ten separate ToolTip instances are created with the form and kept outside the components
    ''' container.
    ''' </summary>
    Dim toolTip0 As New ToolTip()
    Dim toolTip1 As New ToolTip()
    Dim toolTip2 As New ToolTip()
    Dim toolTip3 As New ToolTip()
    Dim toolTip4 As New ToolTip()
    Dim toolTip5 As New ToolTip()
    Dim toolTip6 As New ToolTip()
    Dim toolTip7 As New ToolTip()
    Dim toolTip8 As New ToolTip()
    Dim toolTip9 As New ToolTip()

    Dim X_Pref_Del As String

End Class
