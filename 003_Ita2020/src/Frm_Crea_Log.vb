' Declares the fields of a Windows Forms window: its designer-generated controls and timers, two
' SQL Server Compact connections, and working state for form position, search text, query buffers
' and log numbering. Field initializers run before the constructor body, so the connections and
' defaults already exist when InitializeComponent builds the controls. Dispose releases the
' designer's component container and then the base form.
Imports System.Data.Common
Imports System.Data.OleDb

Imports System.Data.SqlServerCe

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Crea_Log
	Inherits System.Windows.Forms.Form

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Try/Finally makes the base Dispose run even if releasing the components throws.
		Try
			' When disposing is False the call comes from finalization, so the managed components
			' are left alone.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents pic_2 As System.Windows.Forms.PictureBox
	Friend WithEvents pic_1 As System.Windows.Forms.PictureBox
	Friend WithEvents lbl_Log_Num As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents lbl_Pre_S As System.Windows.Forms.Label
	Friend WithEvents lbl_Pre As System.Windows.Forms.Label
	Friend WithEvents lbl_Anno As System.Windows.Forms.Label
	Friend WithEvents lbl_Year As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents btn_Agg_Au As System.Windows.Forms.Button
	Friend WithEvents tim_Avv As System.Windows.Forms.Timer
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents lbl_Prtx As System.Windows.Forms.Label
	Friend WithEvents tim_Find As System.Windows.Forms.Timer
	Friend WithEvents Label31 As System.Windows.Forms.Label
	Friend WithEvents txt_Ema As System.Windows.Forms.TextBox
	Friend WithEvents Txt_Club_M2 As System.Windows.Forms.TextBox
	Friend WithEvents Txt_Club_M1 As System.Windows.Forms.TextBox
	Friend WithEvents Txt_Club As System.Windows.Forms.TextBox
	Friend WithEvents Txt_Pref As System.Windows.Forms.TextBox

  ''' <summary>
  ''' Both connections are only constructed here and stay closed until opened; |DataDirectory| is
  ''' resolved when a connection opens.
  ''' </summary>
  Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
	Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
	Dim X_Esci As Boolean = False

  ''' <summary>
  ''' Fixed at 16 for every instance of this form.
  ''' </summary>
  Dim X_Form_Num As Integer = 16 'Numero della Form
	Dim X_Pos_Form_X As Integer 'Coordinata X della Form per salvarla nel DB
	Dim X_Pos_Form_Y As Integer 'Coordinata Y della Form per salvarla nel DB
  Dim X_Form_Pos_X As Integer
  Dim X_Form_Pos_Y As Integer


  'Estrazione Dati Ricerca da Frm_Ric
  Dim X_Ricerca_Call As String = ""
  Dim X_Rice_M1 As String
  Dim X_Rice_M2 As String

	''' <summary>
	''' Visual Basic bounds are inclusive upper indexes, so this holds 16 statements, indexes 0 to
	''' 15.
	''' </summary>
	Dim sSQL(15) As String
  Dim cmd As SqlCeCommand
  Dim myDA As SqlCeDataAdapter
	Dim myDataSet As DataSet

  Dim X_AT_sn As String

  'Apertuta Tabella Registri
  Dim X_Error As Boolean = False
  Dim X_No_Dir As Boolean = False
  Dim X_No_Dir_Num As Integer = 0

  ''' <summary>
  ''' Upper bound 26 gives 27 slots, indexes 0 to 26.
  ''' </summary>
  Dim X_Dat_D(26) As String
	Dim X_Last_chr As String

  Dim X_Log_Num As Double = 0
  Dim X_Letter As String
  Dim X_Tasto As String
  Dim X_Err_Num As Integer = 0
  ''' <summary>
  ''' Six slots, indexes 0 to 5.
  ''' </summary>
  Dim X_Lb(5) As String
  Dim X_Log_Tipo As String
  ''' <summary>
  ''' Starts as "N" until other code changes it; X_Sin_Mul below likewise starts as "S".
  ''' </summary>
  Dim X_Log_Cart As String = "N"

  Dim X_Old_Avvi As String = ""
  Dim X_Sin_Mul As String = "S"

  Dim  X_Press_Num As Integer = 0
  Dim  X_Control_Ema As Boolean

  Dim  X_Rice As String = ""
  Dim  X_Rice_S As String = ""
  Dim  X_Pref_R As String

	''' <summary>
	''' Field initializers, including both connections, run before InitializeComponent.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

End Class
