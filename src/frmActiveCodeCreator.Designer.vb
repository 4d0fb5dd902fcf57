<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActiveCodeCreator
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
        Me.btnCreateCode = New Infragistics.Win.Misc.UltraButton
        Me.btnCreateLicense = New Infragistics.Win.Misc.UltraButton
        Me.txtNumberofCodes = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtReseller = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.txtNumberofCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReseller, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCreateCode
        '
        Me.btnCreateCode.Location = New System.Drawing.Point(331, 12)
        Me.btnCreateCode.Name = "btnCreateCode"
        Me.btnCreateCode.Size = New System.Drawing.Size(84, 43)
        Me.btnCreateCode.TabIndex = 0
        Me.btnCreateCode.Text = "Create Code"
        '
        'btnCreateLicense
        '
        Me.btnCreateLicense.Location = New System.Drawing.Point(331, 61)
        Me.btnCreateLicense.Name = "btnCreateLicense"
        Me.btnCreateLicense.Size = New System.Drawing.Size(84, 43)
        Me.btnCreateLicense.TabIndex = 1
        Me.btnCreateLicense.Text = "Create License Code"
        '
        'txtNumberofCodes
        '
        Me.txtNumberofCodes.Location = New System.Drawing.Point(115, 12)
        Me.txtNumberofCodes.Name = "txtNumberofCodes"
        Me.txtNumberofCodes.Size = New System.Drawing.Size(195, 21)
        Me.txtNumberofCodes.TabIndex = 2
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Number of Codes"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 65)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Reseller"
        '
        'txtReseller
        '
        Me.txtReseller.Location = New System.Drawing.Point(115, 61)
        Me.txtReseller.Name = "txtReseller"
        Me.txtReseller.Size = New System.Drawing.Size(195, 21)
        Me.txtReseller.TabIndex = 5
        '
        'frmActiveCodeCreator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 138)
        Me.Controls.Add(Me.txtReseller)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtNumberofCodes)
        Me.Controls.Add(Me.btnCreateLicense)
        Me.Controls.Add(Me.btnCreateCode)
        Me.Name = "frmActiveCodeCreator"
        Me.Text = "Active Code Creator"
        CType(Me.txtNumberofCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReseller, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCreateCode As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCreateLicense As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtNumberofCodes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtReseller As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
