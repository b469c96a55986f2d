' Holds the designer-managed part of a Windows Forms form, together with its component disposal.
' It declares two SQL Server Compact connection objects for .sdf files and private fields for
' positions, sizes, query text and row values. The constructor only builds the controls through
' InitializeComponent.
Imports Ita_String.Text_x
Imports img_Gen.Img_Gen
Imports System.Drawing.Drawing2D
Imports System.Data.SqlServerCe


Imports System.Data.OleDb
Imports Ionic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base form is disposed even if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True) and only if the
            ' container was ever created.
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
    ''' The connection is only constructed with the form, not opened; ADO.NET expands
    ''' |DataDirectory| to the application's data directory.
    ''' </summary>
    Public X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Public X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")

    Private X_Esci As Boolean = False

    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer
    Private X_Whidt As Integer
    Private X_Heigt As Integer
    Private X_Pos_X As Integer
    Private X_Pos_Y As Integer

    Private X_Last_chr As String

    Private X_Rice_New As String = ""
    Private X_Rice_pos As Integer

    Private X_Form_Num As Integer = 27
    Private X_Form_Width As Integer
    Private X_Form_Height As Integer

    ''' <summary>
    ''' A VB bound of 40 gives 41 slots, indices 0 to 40.
    ''' </summary>
    Private sSQL(40) As String
    Private X_AT_sn As String = "Y"

    Private X_Error As Boolean = False
    Private X_Qso_S(28) As String
    Private X_Qso_N(15) As Integer
    Private X_Ann_Coll As Boolean


    Private X_Dgv_Intest(5) As String
    Private X_Row(17) As String
    Private X_Log_N(8) As Integer
    Private X_Log_S(25) As String

    Private toolTip1 As New ToolTip()
    Private X_Anag_S(15) As String
    Private X_Anag_N(5) As Integer
    Private X_Insert_St(15) As String
    Private X_Insert_Nu(5) As String
    Private X_Country_Del As Boolean = False

    Private X_Pv_Cer As String = ""

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is touched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
