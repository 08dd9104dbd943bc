<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            UserControl_Terminate()
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents frameOptions As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frameOptions = New System.Windows.Forms.GroupBox()
        Me.lblInspectorZoomPercentage = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.nudInspectorZoomPercentage = New System.Windows.Forms.NumericUpDown()
        Me.tbInspectorZoomPercentage = New System.Windows.Forms.TrackBar()
        Me.lblArrowKeysTimer2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.txtTimerDelayExplorer = New System.Windows.Forms.TextBox()
        Me.lblArrowKeysTimer = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblExplorerZoomPercentage = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.nudExplorerZoomPercentage = New System.Windows.Forms.NumericUpDown()
        Me.frameDefaultButtonBehavior = New System.Windows.Forms.GroupBox()
        Me.optNeverZoom = New System.Windows.Forms.RadioButton()
        Me.optAlwaysZoom = New System.Windows.Forms.RadioButton()
        Me.lblSample = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.tbExplorerZoomPercentage = New System.Windows.Forms.TrackBar()
        Me.rtbSample = New System.Windows.Forms.RichTextBox()
        Me.lblInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.frameOptions.SuspendLayout()
        CType(Me.nudInspectorZoomPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbInspectorZoomPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudExplorerZoomPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameDefaultButtonBehavior.SuspendLayout()
        CType(Me.tbExplorerZoomPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frameOptions
        '
        Me.frameOptions.AutoSize = True
        Me.frameOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.frameOptions.Controls.Add(Me.lblInspectorZoomPercentage)
        Me.frameOptions.Controls.Add(Me.nudInspectorZoomPercentage)
        Me.frameOptions.Controls.Add(Me.tbInspectorZoomPercentage)
        Me.frameOptions.Controls.Add(Me.lblArrowKeysTimer2)
        Me.frameOptions.Controls.Add(Me.txtTimerDelayExplorer)
        Me.frameOptions.Controls.Add(Me.lblArrowKeysTimer)
        Me.frameOptions.Controls.Add(Me.lblExplorerZoomPercentage)
        Me.frameOptions.Controls.Add(Me.nudExplorerZoomPercentage)
        Me.frameOptions.Controls.Add(Me.frameDefaultButtonBehavior)
        Me.frameOptions.Controls.Add(Me.lblSample)
        Me.frameOptions.Controls.Add(Me.tbExplorerZoomPercentage)
        Me.frameOptions.Controls.Add(Me.rtbSample)
        Me.frameOptions.Controls.Add(Me.lblInstructions)
        Me.frameOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameOptions.Location = New System.Drawing.Point(9, 1)
        Me.frameOptions.Name = "frameOptions"
        Me.frameOptions.Padding = New System.Windows.Forms.Padding(0)
        Me.frameOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameOptions.Size = New System.Drawing.Size(468, 374)
        Me.frameOptions.TabIndex = 5
        Me.frameOptions.TabStop = False
        Me.frameOptions.Text = "Options"
        '
        'lblInspectorZoomPercentage
        '
        Me.lblInspectorZoomPercentage.AutoSize = True
        Me.lblInspectorZoomPercentage.Location = New System.Drawing.Point(10, 95)
        Me.lblInspectorZoomPercentage.Name = "lblInspectorZoomPercentage"
        Me.lblInspectorZoomPercentage.Size = New System.Drawing.Size(141, 19)
        Me.lblInspectorZoomPercentage.TabIndex = 23
        Me.lblInspectorZoomPercentage.Text = "Inspector Zoom Percentage:"
        Me.lblInspectorZoomPercentage.UseMnemonic = True
        '
        'nudInspectorZoomPercentage
        '
        Me.nudInspectorZoomPercentage.AutoSize = True
        Me.nudInspectorZoomPercentage.Location = New System.Drawing.Point(402, 95)
        Me.nudInspectorZoomPercentage.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudInspectorZoomPercentage.Name = "nudInspectorZoomPercentage"
        Me.nudInspectorZoomPercentage.Size = New System.Drawing.Size(49, 20)
        Me.nudInspectorZoomPercentage.TabIndex = 22
        Me.nudInspectorZoomPercentage.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'tbInspectorZoomPercentage
        '
        Me.tbInspectorZoomPercentage.AutoSize = False
        Me.tbInspectorZoomPercentage.Location = New System.Drawing.Point(144, 95)
        Me.tbInspectorZoomPercentage.Maximum = 300
        Me.tbInspectorZoomPercentage.Name = "tbInspectorZoomPercentage"
        Me.tbInspectorZoomPercentage.Size = New System.Drawing.Size(260, 31)
        Me.tbInspectorZoomPercentage.TabIndex = 21
        Me.tbInspectorZoomPercentage.TickFrequency = 10
        Me.tbInspectorZoomPercentage.Value = 150
        '
        'lblArrowKeysTimer2
        '
        Me.lblArrowKeysTimer2.AutoSize = True
        Me.lblArrowKeysTimer2.Location = New System.Drawing.Point(200, 338)
        Me.lblArrowKeysTimer2.Name = "lblArrowKeysTimer2"
        Me.lblArrowKeysTimer2.Size = New System.Drawing.Size(62, 19)
        Me.lblArrowKeysTimer2.TabIndex = 20
        Me.lblArrowKeysTimer2.Text = "milliseconds"
        Me.lblArrowKeysTimer2.UseMnemonic = True
        '
        'txtTimerDelayExplorer
        '
        Me.txtTimerDelayExplorer.Location = New System.Drawing.Point(166, 338)
        Me.txtTimerDelayExplorer.Name = "txtTimerDelayExplorer"
        Me.txtTimerDelayExplorer.Size = New System.Drawing.Size(32, 20)
        Me.txtTimerDelayExplorer.TabIndex = 19
        Me.txtTimerDelayExplorer.Text = "50"
        '
        'lblArrowKeysTimer
        '
        Me.lblArrowKeysTimer.AutoSize = True
        Me.lblArrowKeysTimer.Location = New System.Drawing.Point(11, 338)
        Me.lblArrowKeysTimer.Name = "lblArrowKeysTimer"
        Me.lblArrowKeysTimer.Size = New System.Drawing.Size(152, 19)
        Me.lblArrowKeysTimer.TabIndex = 18
        Me.lblArrowKeysTimer.Text = "(Advanced) Arrow Keys Timer: "
        Me.lblArrowKeysTimer.UseMnemonic = True
        '
        'lblExplorerZoomPercentage
        '
        Me.lblExplorerZoomPercentage.AutoSize = True
        Me.lblExplorerZoomPercentage.Location = New System.Drawing.Point(10, 62)
        Me.lblExplorerZoomPercentage.Name = "lblExplorerZoomPercentage"
        Me.lblExplorerZoomPercentage.Size = New System.Drawing.Size(135, 19)
        Me.lblExplorerZoomPercentage.TabIndex = 17
        Me.lblExplorerZoomPercentage.Text = "Explorer Zoom Percentage:"
        Me.lblExplorerZoomPercentage.UseMnemonic = True
        '
        'nudExplorerZoomPercentage
        '
        Me.nudExplorerZoomPercentage.AutoSize = True
        Me.nudExplorerZoomPercentage.Location = New System.Drawing.Point(402, 62)
        Me.nudExplorerZoomPercentage.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudExplorerZoomPercentage.Name = "nudExplorerZoomPercentage"
        Me.nudExplorerZoomPercentage.Size = New System.Drawing.Size(49, 20)
        Me.nudExplorerZoomPercentage.TabIndex = 16
        Me.nudExplorerZoomPercentage.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'frameDefaultButtonBehavior
        '
        Me.frameDefaultButtonBehavior.Controls.Add(Me.optNeverZoom)
        Me.frameDefaultButtonBehavior.Controls.Add(Me.optAlwaysZoom)
        Me.frameDefaultButtonBehavior.Location = New System.Drawing.Point(10, 261)
        Me.frameDefaultButtonBehavior.Name = "frameDefaultButtonBehavior"
        Me.frameDefaultButtonBehavior.Size = New System.Drawing.Size(441, 73)
        Me.frameDefaultButtonBehavior.TabIndex = 15
        Me.frameDefaultButtonBehavior.TabStop = False
        Me.frameDefaultButtonBehavior.Text = "Default Button Behavior"
        '
        'optNeverZoom
        '
        Me.optNeverZoom.AutoSize = True
        Me.optNeverZoom.Location = New System.Drawing.Point(5, 42)
        Me.optNeverZoom.Name = "optNeverZoom"
        Me.optNeverZoom.Size = New System.Drawing.Size(310, 17)
        Me.optNeverZoom.TabIndex = 16
        Me.optNeverZoom.TabStop = True
        Me.optNeverZoom.Text = "Leave the zoom alone; clicking the button turns the zoom on"
        Me.optNeverZoom.UseVisualStyleBackColor = True
        '
        'optAlwaysZoom
        '
        Me.optAlwaysZoom.Location = New System.Drawing.Point(6, 17)
        Me.optAlwaysZoom.Name = "optAlwaysZoom"
        Me.optAlwaysZoom.Size = New System.Drawing.Size(408, 23)
        Me.optAlwaysZoom.TabIndex = 15
        Me.optAlwaysZoom.TabStop = True
        Me.optAlwaysZoom.Text = "Always zoom to my percentage; clicking the button turns the zoom off"
        Me.optAlwaysZoom.UseVisualStyleBackColor = True
        '
        'lblSample
        '
        Me.lblSample.AutoSize = True
        Me.lblSample.Location = New System.Drawing.Point(10, 124)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Size = New System.Drawing.Size(44, 19)
        Me.lblSample.TabIndex = 12
        Me.lblSample.Text = "Sample:"
        Me.lblSample.UseMnemonic = True
        '
        'tbExplorerZoomPercentage
        '
        Me.tbExplorerZoomPercentage.AutoSize = False
        Me.tbExplorerZoomPercentage.Location = New System.Drawing.Point(144, 62)
        Me.tbExplorerZoomPercentage.Maximum = 300
        Me.tbExplorerZoomPercentage.Name = "tbExplorerZoomPercentage"
        Me.tbExplorerZoomPercentage.Size = New System.Drawing.Size(260, 31)
        Me.tbExplorerZoomPercentage.TabIndex = 11
        Me.tbExplorerZoomPercentage.TickFrequency = 10
        Me.tbExplorerZoomPercentage.Value = 150
        '
        'rtbSample
        '
        Me.rtbSample.Location = New System.Drawing.Point(11, 146)
        Me.rtbSample.Name = "rtbSample"
        Me.rtbSample.Size = New System.Drawing.Size(431, 112)
        Me.rtbSample.TabIndex = 10
        Me.rtbSample.Text = ""
        '
        'lblInstructions
        '
        Me.lblInstructions.Location = New System.Drawing.Point(10, 16)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(450, 55)
        Me.lblInstructions.TabIndex = 9
        Me.lblInstructions.Text = "Specify a zoom percentage.  If the number is greater than 100 it will make the wr" & _
            "iting larger, and if it less than 100 it will make the email text smaller so mor" & _
            "e information can fit on the screen."
        Me.lblInstructions.UseMnemonic = True
        '
        'UC1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Controls.Add(Me.frameOptions)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UC1"
        Me.Size = New System.Drawing.Size(480, 400)
        Me.frameOptions.ResumeLayout(False)
        Me.frameOptions.PerformLayout()
        CType(Me.nudInspectorZoomPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbInspectorZoomPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudExplorerZoomPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameDefaultButtonBehavior.ResumeLayout(False)
        Me.frameDefaultButtonBehavior.PerformLayout()
        CType(Me.tbExplorerZoomPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents rtbSample As System.Windows.Forms.RichTextBox
    Friend WithEvents frameDefaultButtonBehavior As System.Windows.Forms.GroupBox
    Friend WithEvents optNeverZoom As System.Windows.Forms.RadioButton
    Friend WithEvents optAlwaysZoom As System.Windows.Forms.RadioButton
    Friend WithEvents lblSample As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents tbExplorerZoomPercentage As System.Windows.Forms.TrackBar
    Friend WithEvents nudExplorerZoomPercentage As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblExplorerZoomPercentage As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblArrowKeysTimer2 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtTimerDelayExplorer As System.Windows.Forms.TextBox
    Friend WithEvents lblArrowKeysTimer As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblInspectorZoomPercentage As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents nudInspectorZoomPercentage As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbInspectorZoomPercentage As System.Windows.Forms.TrackBar

End Class
