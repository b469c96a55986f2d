' Declares the controls of a Windows Forms window as Friend WithEvents fields, so any code in the
' same assembly can reach them, and methods can attach to their events with Handles clauses. The
' controls include a status strip with its status labels, a menu strip with its items, a data
' grid, several buttons, picture boxes, text boxes, a panel, and a set of plain labels. Nothing
' here creates, positions or adds any control to the form, so each field stays Nothing until it is
' assigned. Reading or subscribing through a field before that assignment fails.
Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    Friend WithEvents tst_New_P20 As ToolStripStatusLabel
    Friend WithEvents tst_Bon_p20_P As ToolStripStatusLabel
    Friend WithEvents sts_Log As StatusStrip
    Friend WithEvents tst_New_Pv As ToolStripStatusLabel
    Friend WithEvents tst_New_Pv_P As ToolStripStatusLabel
    Friend WithEvents tst_New_Country As ToolStripStatusLabel
    Friend WithEvents tst_New_Cou_P As ToolStripStatusLabel
    Friend WithEvents tst_Bonus_P20 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As ToolStripStatusLabel
    Friend WithEvents tst_Internet As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As ToolStripStatusLabel
    Friend WithEvents tst_Ok As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents sts_Time As ToolStripStatusLabel
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_Unit As TextBox
    Friend WithEvents tsm_Log1 As ToolStripMenuItem
    Friend WithEvents lbl_Log As Label
    Friend WithEvents txt_Prog_R As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents lbl_Co_Des As Label
    Friend WithEvents lbl_Reg_Col As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents lbl_Pv_Col As Label
    Friend WithEvents pcb_Vol As PictureBox
    Friend WithEvents lbl_Oper_L As Label
    Friend WithEvents tsm_Esci As ToolStripMenuItem
    Friend WithEvents tsm_log3 As ToolStripMenuItem
    Friend WithEvents tsm_Log2 As ToolStripMenuItem
    Friend WithEvents tsm_Log As ToolStripMenuItem
    Friend WithEvents tsm_File As ToolStripMenuItem
    Friend WithEvents Label11 As Label
    Friend WithEvents btn_Find As Button
    Friend WithEvents btn_Uscit As Button
    Friend WithEvents pic_Static As PictureBox
    Friend WithEvents pic_Coll As PictureBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents dgv_Log As DataGridView
    Friend WithEvents btn_Point As Button
    Friend WithEvents btn_Coun As Button
    Friend WithEvents btn_P20_N As Button
    Friend WithEvents btn_Prov_N As Button
    Friend WithEvents pan_Point As Panel
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents lbl_P02 As Label
    Friend WithEvents lbl_P01 As Label
    Friend WithEvents lbl_P05 As Label
    Friend WithEvents lbl_p04 As Label
    Friend WithEvents lbl_P03 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents lbl_Qn2 As Label
    Friend WithEvents lbl_Qn1 As Label
    Friend WithEvents lbl_Qn5 As Label
    Friend WithEvents lbl_Qn4 As Label
    Friend WithEvents lbl_An As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents lbl_Qn3 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label

End Class
