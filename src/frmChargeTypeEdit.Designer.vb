<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChargeTypeEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.rdEquipment = New System.Windows.Forms.RadioButton
        Me.rdLabour = New System.Windows.Forms.RadioButton
        Me.txtHydroRate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtRate = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtHydroRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(26, 30)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(106, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Description :"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(138, 30)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(282, 21)
        Me.txtDescription.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(345, 115)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 40)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(264, 115)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(75, 40)
        Me.btnSaveExit.TabIndex = 5
        Me.btnSaveExit.Text = "Save/Exit"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(26, 59)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(106, 23)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Rate :"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.rdEquipment)
        Me.UltraGroupBox1.Controls.Add(Me.rdLabour)
        Me.UltraGroupBox1.Controls.Add(Me.txtHydroRate)
        Me.UltraGroupBox1.Controls.Add(Me.txtRate)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.txtDescription)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Controls.Add(Me.btnSaveExit)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(440, 214)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Charge Type"
        '
        'rdEquipment
        '
        Me.rdEquipment.AutoSize = True
        Me.rdEquipment.Location = New System.Drawing.Point(138, 151)
        Me.rdEquipment.Name = "rdEquipment"
        Me.rdEquipment.Size = New System.Drawing.Size(75, 17)
        Me.rdEquipment.TabIndex = 4
        Me.rdEquipment.TabStop = True
        Me.rdEquipment.Text = "Equipment"
        Me.rdEquipment.UseVisualStyleBackColor = True
        '
        'rdLabour
        '
        Me.rdLabour.AutoSize = True
        Me.rdLabour.Location = New System.Drawing.Point(138, 128)
        Me.rdLabour.Name = "rdLabour"
        Me.rdLabour.Size = New System.Drawing.Size(58, 17)
        Me.rdLabour.TabIndex = 3
        Me.rdLabour.TabStop = True
        Me.rdLabour.Text = "Labour"
        Me.rdLabour.UseVisualStyleBackColor = True
        '
        'txtHydroRate
        '
        Me.txtHydroRate.Location = New System.Drawing.Point(138, 88)
        Me.txtHydroRate.Name = "txtHydroRate"
        Me.txtHydroRate.Size = New System.Drawing.Size(282, 21)
        Me.txtHydroRate.TabIndex = 2
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(138, 57)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(282, 21)
        Me.txtRate.TabIndex = 1
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(26, 88)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(106, 23)
        Me.UltraLabel3.TabIndex = 11
        Me.UltraLabel3.Text = "Hydro Rate :"
        '
        'frmChargeTypeEdit
        '
        Me.AcceptButton = Me.btnSaveExit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(464, 238)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmChargeTypeEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Charge Type"
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtHydroRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtHydroRate As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtRate As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents rdEquipment As System.Windows.Forms.RadioButton
    Friend WithEvents rdLabour As System.Windows.Forms.RadioButton
End Class
