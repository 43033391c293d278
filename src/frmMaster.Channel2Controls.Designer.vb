<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMaster
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblMotorState As System.Windows.Forms.Label
    Friend WithEvents TxtCh1StartForce As System.Windows.Forms.TextBox
    Friend WithEvents LblCh1StartForce As System.Windows.Forms.Label
    Friend WithEvents GrpCh2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtCh2StartForce As System.Windows.Forms.TextBox
    Friend WithEvents TxtCh2MotorState As System.Windows.Forms.RadioButton
    Friend WithEvents LblCh2StartForce As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCh2IdleForce As System.Windows.Forms.RadioButton
    Friend WithEvents LblCh2ProdForce As System.Windows.Forms.Label
    Friend WithEvents RBtnCh2Method2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnCh2Method1 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnCh2StopTest As System.Windows.Forms.Button
    Friend WithEvents BtnCh2StartIdle As System.Windows.Forms.Button
    Friend WithEvents TxtCh2IdleTime As System.Windows.Forms.RadioButton
    Friend WithEvents TxtCh2IdleTemp As System.Windows.Forms.RadioButton
    Friend WithEvents TxtCh2StateMeasure As System.Windows.Forms.RadioButton
    Friend WithEvents TxtCh2StateHeat As System.Windows.Forms.RadioButton
    Friend WithEvents LblCh2LogFile As System.Windows.Forms.Label
    Friend WithEvents TxtCh2LogFile As System.Windows.Forms.TextBox
    Friend WithEvents LblCh2StateHeat As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckCh2Temp As System.Windows.Forms.CheckBox
    Friend WithEvents CheckCh2Heat As System.Windows.Forms.CheckBox
    Friend WithEvents ChartCh2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents LblCh2ProdTemp As System.Windows.Forms.Label
    Friend WithEvents LblCh2TestTime As System.Windows.Forms.Label
    Friend WithEvents TxtCh2TestQuant As System.Windows.Forms.TextBox
    Friend WithEvents LblCh2TestQuant As System.Windows.Forms.Label
    Friend WithEvents TxtCh2TestStart As System.Windows.Forms.TextBox
    Friend WithEvents LblCh2TestStart As System.Windows.Forms.Label
    Friend WithEvents TxtCh2TestDate As System.Windows.Forms.TextBox
    Friend WithEvents LblCh2TestDate As System.Windows.Forms.Label
    Friend WithEvents TxtCh2Product As System.Windows.Forms.TextBox
    Friend WithEvents LblCh2Product As System.Windows.Forms.Label
    Friend WithEvents GrpCh2TempHeat As System.Windows.Forms.GroupBox
    Friend WithEvents TxtCh2Alarm As System.Windows.Forms.RadioButton
    Friend WithEvents LblCh2Alarm As System.Windows.Forms.Label
    Friend WithEvents TxtCh2SetHeatSV1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCh2tTmax As System.Windows.Forms.TextBox
    Friend WithEvents LblCh2tTmax As System.Windows.Forms.Label
    Friend WithEvents BtnCh2SetHeatSV1 As System.Windows.Forms.Button
    Friend WithEvents TxtCh2Tmax As System.Windows.Forms.TextBox
    Friend WithEvents LblCh2Tmax As System.Windows.Forms.Label
    Friend WithEvents TxtCh2StartTemp As System.Windows.Forms.TextBox
    Friend WithEvents LblCh2StartTemp As System.Windows.Forms.Label
    Friend WithEvents LblCh2GetHeatSV1 As System.Windows.Forms.Label
    Friend WithEvents TxtCh2GetHeatSV1 As System.Windows.Forms.TextBox
    Friend WithEvents CmbToGelTimeMeas As System.Windows.Forms.ComboBox
    Friend WithEvents CmbToIdleTimeMeas As System.Windows.Forms.ComboBox
    Friend WithEvents LblToTimeMeas As System.Windows.Forms.Label
    Friend WithEvents BtnCh2StartGel As System.Windows.Forms.Button
    Friend WithEvents LblCh2Start As System.Windows.Forms.Label
    Friend WithEvents TxtCh2GelForce As System.Windows.Forms.RadioButton
    Friend WithEvents TxtCh2GelTime As System.Windows.Forms.RadioButton
    Friend WithEvents TxtCh2GelTemp As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ChartLog As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartLogForce As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents LblMethode As System.Windows.Forms.Label
    Friend WithEvents RBtnCh1Method3 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtMotorInterval As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

    ''' <summary>
    ''' True while the Shown handler still looks for a data folder that a log file can be written
    ''' to.
    ''' </summary>
    Public boolCheckPath As Boolean

End Class
