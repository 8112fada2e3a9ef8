Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ADC3 As System.Windows.Forms.Label
    Friend WithEvents ADC2 As System.Windows.Forms.Label
    Friend WithEvents ADC1 As System.Windows.Forms.Label
    Friend WithEvents ADC0 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel7 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel6 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel5 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel4 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel3 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel2 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel1 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel0 As System.Windows.Forms.Label
    Friend WithEvents Timer_AD As System.Windows.Forms.Timer
    Friend WithEvents LabKitGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents kit3 As System.Windows.Forms.Button
    Friend WithEvents kit2 As System.Windows.Forms.Button
    Friend WithEvents kit1 As System.Windows.Forms.Button
    Friend WithEvents kit0 As System.Windows.Forms.Button
    Friend WithEvents DIOSet As System.Windows.Forms.GroupBox
    Friend WithEvents DIOSetTxt1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DIOmessage2 As System.Windows.Forms.Label
    Friend WithEvents DIOoutput2 As System.Windows.Forms.RadioButton
    Friend WithEvents DIOinput2 As System.Windows.Forms.RadioButton
    Friend WithEvents DIOmessage1 As System.Windows.Forms.Label
    Friend WithEvents DIOoutput1 As System.Windows.Forms.RadioButton
    Friend WithEvents DIOinput1 As System.Windows.Forms.RadioButton
    Friend WithEvents DIOSetTxt2 As System.Windows.Forms.Label
    Friend WithEvents DIORunGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DIOTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents DIOAutoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_DO As System.Windows.Forms.Timer
End Class
