<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm
    Inherits Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label_Battery_Title As Label
    Friend WithEvents Timer_For_Form As Timer
    Friend WithEvents ToolTip_FormBattery As ToolTip
    Friend WithEvents Label_FirstCheck As Label
    Friend WithEvents Label_SecondCheck As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label_Description As Label
    Friend WithEvents Label_Status As Label
    Friend WithEvents Label_PublicIp As Label
    Friend WithEvents Label_SerialNumber As Label
    Friend WithEvents Label_ChemistryType As Label
    Friend WithEvents Label_DriverVersion As Label
    Friend WithEvents Label_SuiteVersion As Label
    Friend WithEvents Label_FirmwareVersion As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label_Initializing As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents PictureBox_Green As PictureBox
    Friend WithEvents PictureBox_Red As PictureBox
    Friend WithEvents PictureBox_Orange As PictureBox
    Friend WithEvents Label_Code As Label
    Friend WithEvents Label_Device As Label
    Friend WithEvents PictureBox_Checking As PictureBox
    Friend WithEvents Chart_UsageHistory As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel_BatteryUsageCalculator As Panel
    Friend WithEvents PictureBox_CloseBatteryCalculator As PictureBox
    Friend WithEvents Label_BatteryCalculatorTitle As Label
    Friend WithEvents Label_AcceptableMinMW As Label
    Friend WithEvents PictureBox_Step1 As PictureBox
    Friend WithEvents PictureBox_Step2 As PictureBox
    Friend WithEvents PictureBox_Step3 As PictureBox
    Friend WithEvents PictureBox_Step4 As PictureBox
    Friend WithEvents PictureBox_Step5 As PictureBox
    Friend WithEvents PictureBox_Step6 As PictureBox
    Friend WithEvents PictureBox_Step7 As PictureBox
    Friend WithEvents PictureBox_Step8 As PictureBox
    Friend WithEvents PictureBox_Step9 As PictureBox
    Friend WithEvents PictureBox_Step10 As PictureBox
    Friend WithEvents Button_OpenBatteryCalculator As Button
    Friend WithEvents Button_ClearReport As Button
    Friend WithEvents PictureBox_ReportFromWindows As PictureBox
    Friend WithEvents PictureBox_Hint1 As PictureBox
    Friend WithEvents PictureBox_Hint2 As PictureBox
    Friend WithEvents PictureBox_Hint3 As PictureBox
    Friend WithEvents PictureBox_Hint4 As PictureBox
    Friend WithEvents Button_Troubleshoot As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox_Offline As PictureBox
    Friend WithEvents Panel_GeneralInfo As Panel
    Friend WithEvents PictureBox_IconGeneralInfo As PictureBox
    Friend WithEvents Label_GeneralInfo As Label
    Friend WithEvents Label_Cycle As Label
    Friend WithEvents Button_SearchServices As Button
    Friend WithEvents Button_MINdischargeOption As Button
    Friend WithEvents Button_Refresh As Button
    Friend WithEvents lsb As ListBox
    Friend WithEvents btnADD As Button
    Friend WithEvents btnDEL As Button
    Friend WithEvents lblCountList As Label

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
