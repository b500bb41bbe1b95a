Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nudRampToTemperatureWithSteps As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStepDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSteps2 As System.Windows.Forms.Label
    Friend WithEvents lblInOrFor As System.Windows.Forms.Label
    Friend WithEvents nudNextSegmentEndTemperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudNextSegmentEndStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRampRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRampToTemperatureWithRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRampForNSteps As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudInitialTemperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblInitialTemperature As System.Windows.Forms.Label
    Friend WithEvents btnAddSegment As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rbtEndNextSegment As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSoakAtTemperature As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDegreesC As System.Windows.Forms.Label
    Friend WithEvents lblSteps As System.Windows.Forms.Label
    Friend WithEvents rbtRampToTemperatureWithSteps As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents grpActionFilter As System.Windows.Forms.GroupBox
    Friend WithEvents chkViewBlowerAndExhaustActions As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewExhaustActions As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewBlowerActions As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewAcquisitionActions As System.Windows.Forms.CheckBox
    Friend WithEvents grpActions As System.Windows.Forms.GroupBox
    Friend WithEvents rbtAtTemperature As System.Windows.Forms.RadioButton
    Friend WithEvents nudActionTemperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbtAtStep As System.Windows.Forms.RadioButton
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblStepTemperature As System.Windows.Forms.Label
    Friend WithEvents nudActionStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnAddAction As System.Windows.Forms.Button
    Friend WithEvents grpSegments As System.Windows.Forms.GroupBox
    Friend WithEvents rbtRampToTemperatureWithRate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtRampForNSteps As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlowerOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtExhaustOn As System.Windows.Forms.RadioButton
    Friend WithEvents rbtExhaustOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlowerOn As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlowerAndExhaustOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtAcquisition As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlowerAndExhaustOn As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
