' Declares the shared state of a Windows Forms logging form in Italian: its controls, two SQL
' Server Compact connections, query objects, and fixed-size arrays and flags for working values.
' It also overrides disposal and provides the constructor. Field initializers run before the
' constructor body, so the connections, tooltip and arrays already exist when InitializeComponent
' is called.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Data.OleDb
Imports Microsoft.Win32



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Log_Ita
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components throws.
        ' Components are released only when disposing is True, because during finalization managed
        ' objects may already be gone.
        Try
            ' Components stays Nothing when no container-owned component was created, so the null
            ' check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new object to a field
    ''' moves its handlers to that object.
    ''' </summary>
    Friend WithEvents btn_Agg As System.Windows.Forms.Button
    Friend WithEvents lbl_Coun_L As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg_Tx As System.Windows.Forms.Label
    Friend WithEvents lbl_Prov_Tx As System.Windows.Forms.Label
    Friend WithEvents btn_Rst As System.Windows.Forms.Button
    Friend WithEvents btn_Mode As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Band As System.Windows.Forms.Label
    Friend WithEvents lbl_Data As System.Windows.Forms.Label
    Friend WithEvents lbl_Gen As System.Windows.Forms.Label
    Friend WithEvents pan_Time As System.Windows.Forms.Panel
    Friend WithEvents cmb_Date As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_mlog As System.Windows.Forms.Label
    Friend WithEvents lbl_K_Log As System.Windows.Forms.Label
    Friend WithEvents lbl_Avvi As System.Windows.Forms.Label
    Friend WithEvents lbl_Mode As System.Windows.Forms.Label
    Friend WithEvents lbl_Prog_Mod As System.Windows.Forms.Label
    Friend WithEvents lbl_Op As System.Windows.Forms.Label
    Friend WithEvents lbl_Fin As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_Cambia_Data As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_S As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_R As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents lbl_Call_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Rs As System.Windows.Forms.Label
    Friend WithEvents lbl_Prog_I As System.Windows.Forms.Label
    Friend WithEvents cmb_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Prefix As System.Windows.Forms.TextBox
    Friend WithEvents txt_Club As System.Windows.Forms.TextBox
    Friend WithEvents tst_New_Pv As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tst_New_Pv_P As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_Tim As System.Windows.Forms.Label
    Friend WithEvents lbl_Cont As System.Windows.Forms.Label
    Friend WithEvents lbl_Zon As System.Windows.Forms.Label
    Friend WithEvents lbl_Co_Des As System.Windows.Forms.Label
    Friend WithEvents ControlloVolumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl_Scc As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each connection is only constructed here, not opened, so code using it must open and close
    ''' it. |DataDirectory| is resolved at run time to the application's data directory, so the .sdf
    ''' files are looked up there rather than at a fixed path.
    ''' </summary>
    Public X_Con_Dbg As New SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Public X_Con_Ita As New SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")

    Dim X_Esci As Boolean = False
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer

    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer

    Dim X_Whidt As Integer
    Dim X_Heigt As Integer
    Dim X_Pos_X As Integer
    Dim X_Pos_Y As Integer

    Dim X_Last_chr As String
    Dim X_Rice_New As String = ""
    Dim X_Rice_pos As Integer
    Dim X_Rice_St As String

    Dim X_Form_Num As Integer = 27
    Dim X_Form_Width As Integer
    Dim X_Form_Height As Integer


    '********************** Var Query *************************************

    Dim sSQL(20) As String
    ''' <summary>
    ''' X_Cmd, myDA and myDataSet start as Nothing, so each must be assigned before its first use.
    ''' </summary>
    Dim X_Cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    Dim X_AT_sn As String = "Y"

    '********************** Varibili Globali **********************************
    Dim X_Error As Boolean = False
    ''' <summary>
    ''' These flags have no initializer and so start False, the same as X_Error.
    ''' </summary>
    Dim X_Line_Empty As Boolean
    Dim X_Ann_Coll As Boolean
    Dim X_Dupe As Boolean

    ''' <summary>
    ''' VB array bounds are upper indices, so X_Qso_S(28) holds 29 strings (0 to 28) and X_Qso_N(15)
    ''' holds 16 integers.
    ''' </summary>
    Dim X_Qso_S(28) As String
    Dim X_Qso_N(15) As Integer
    Dim X_Dgv_Intest(5) As String
    Dim X_Row(17) As String
    Dim X_Log_N(8) As Integer
    Dim X_Log_S(25) As String
    Dim X_Point_Qso As Integer
    Dim X_Mod_Log As Boolean
    Dim X_Annul As Boolean

    ''' <summary>
    ''' One ToolTip instance is created per form and can serve several controls.
    ''' </summary>
    Dim toolTip1 As New ToolTip()

    '********************** Varibili Anagrafica **********************************

    Dim X_Anag_S(15) As String
    Dim X_Anag_N(5) As Integer

    '********************** Varibili insert database ******************************

    Dim X_Insert_St(15) As String
    Dim X_Insert_Nu(5) As String

    Dim X_Err_Num As Integer
    Dim X_Key_log As String
    Dim X_Country_Del As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents control fields are set before any code
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
