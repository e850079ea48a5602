<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvertActivation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvertActivation))
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.optOnline = New System.Windows.Forms.RadioButton()
        Me.lblActivationType = New System.Windows.Forms.Label()
        Me.optMatrix = New System.Windows.Forms.RadioButton()
        Me.optMatrixNetwork = New System.Windows.Forms.RadioButton()
        Me.optEutron = New System.Windows.Forms.RadioButton()
        Me.optEutronNetwork = New System.Windows.Forms.RadioButton()
        Me.lblInstallationFolder = New System.Windows.Forms.Label()
        Me.txtInstallationFolder = New System.Windows.Forms.TextBox()
        Me.btnInstallationFolder = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnConvert
        '
        Me.btnConvert.Location = New System.Drawing.Point(443, 292)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(175, 49)
        Me.btnConvert.TabIndex = 0
        Me.btnConvert.Text = "Convert"
        Me.btnConvert.UseVisualStyleBackColor = True
        '
        'optOnline
        '
        Me.optOnline.AutoSize = True
        Me.optOnline.Checked = True
        Me.optOnline.Location = New System.Drawing.Point(28, 61)
        Me.optOnline.Name = "optOnline"
        Me.optOnline.Size = New System.Drawing.Size(150, 17)
        Me.optOnline.TabIndex = 1
        Me.optOnline.TabStop = True
        Me.optOnline.Text = "Online licence (UWACT...)"
        Me.optOnline.UseVisualStyleBackColor = True
        '
        'lblActivationType
        '
        Me.lblActivationType.AutoSize = True
        Me.lblActivationType.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivationType.Location = New System.Drawing.Point(25, 24)
        Me.lblActivationType.Name = "lblActivationType"
        Me.lblActivationType.Size = New System.Drawing.Size(114, 19)
        Me.lblActivationType.TabIndex = 2
        Me.lblActivationType.Text = "Activation type"
        '
        'optMatrix
        '
        Me.optMatrix.AutoSize = True
        Me.optMatrix.Location = New System.Drawing.Point(28, 84)
        Me.optMatrix.Name = "optMatrix"
        Me.optMatrix.Size = New System.Drawing.Size(180, 17)
        Me.optMatrix.TabIndex = 1
        Me.optMatrix.Text = "USB dongle licence (blue dongle)"
        Me.optMatrix.UseVisualStyleBackColor = True
        '
        'optMatrixNetwork
        '
        Me.optMatrixNetwork.AutoSize = True
        Me.optMatrixNetwork.Location = New System.Drawing.Point(28, 107)
        Me.optMatrixNetwork.Name = "optMatrixNetwork"
        Me.optMatrixNetwork.Size = New System.Drawing.Size(313, 17)
        Me.optMatrixNetwork.TabIndex = 1
        Me.optMatrixNetwork.Text = "USB dongle activation for local network licence (blue dongle)"
        Me.optMatrixNetwork.UseVisualStyleBackColor = True
        '
        'optEutron
        '
        Me.optEutron.AutoSize = True
        Me.optEutron.Location = New System.Drawing.Point(28, 130)
        Me.optEutron.Name = "optEutron"
        Me.optEutron.Size = New System.Drawing.Size(184, 17)
        Me.optEutron.TabIndex = 1
        Me.optEutron.Text = "USB dongle licence (black dongle)"
        Me.optEutron.UseVisualStyleBackColor = True
        '
        'optEutronNetwork
        '
        Me.optEutronNetwork.AutoSize = True
        Me.optEutronNetwork.Location = New System.Drawing.Point(28, 153)
        Me.optEutronNetwork.Name = "optEutronNetwork"
        Me.optEutronNetwork.Size = New System.Drawing.Size(317, 17)
        Me.optEutronNetwork.TabIndex = 1
        Me.optEutronNetwork.Text = "USB dongle activation for local network licence (black dongle)"
        Me.optEutronNetwork.UseVisualStyleBackColor = True
        '
        'lblInstallationFolder
        '
        Me.lblInstallationFolder.AutoSize = True
        Me.lblInstallationFolder.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstallationFolder.Location = New System.Drawing.Point(25, 194)
        Me.lblInstallationFolder.Name = "lblInstallationFolder"
        Me.lblInstallationFolder.Size = New System.Drawing.Size(133, 19)
        Me.lblInstallationFolder.TabIndex = 2
        Me.lblInstallationFolder.Text = "Installation folder"
        '
        'txtInstallationFolder
        '
        Me.txtInstallationFolder.Location = New System.Drawing.Point(28, 225)
        Me.txtInstallationFolder.Name = "txtInstallationFolder"
        Me.txtInstallationFolder.Size = New System.Drawing.Size(554, 21)
        Me.txtInstallationFolder.TabIndex = 3
        '
        'btnInstallationFolder
        '
        Me.btnInstallationFolder.Location = New System.Drawing.Point(588, 223)
        Me.btnInstallationFolder.Name = "btnInstallationFolder"
        Me.btnInstallationFolder.Size = New System.Drawing.Size(30, 22)
        Me.btnInstallationFolder.TabIndex = 4
        Me.btnInstallationFolder.Text = "..."
        Me.btnInstallationFolder.UseVisualStyleBackColor = True
        '
        'frmConvertActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 353)
        Me.Controls.Add(Me.btnInstallationFolder)
        Me.Controls.Add(Me.txtInstallationFolder)
        Me.Controls.Add(Me.lblInstallationFolder)
        Me.Controls.Add(Me.lblActivationType)
        Me.Controls.Add(Me.optEutronNetwork)
        Me.Controls.Add(Me.optMatrixNetwork)
        Me.Controls.Add(Me.optEutron)
        Me.Controls.Add(Me.optMatrix)
        Me.Controls.Add(Me.optOnline)
        Me.Controls.Add(Me.btnConvert)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConvertActivation"
        Me.Text = "Convert activation type for Teltavel Coils"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnConvert As Button
    Friend WithEvents optOnline As RadioButton
    Friend WithEvents lblActivationType As Label
    Friend WithEvents optMatrix As RadioButton
    Friend WithEvents optMatrixNetwork As RadioButton
    Friend WithEvents optEutron As RadioButton
    Friend WithEvents optEutronNetwork As RadioButton
    Friend WithEvents lblInstallationFolder As Label
    Friend WithEvents txtInstallationFolder As TextBox
    Friend WithEvents btnInstallationFolder As Button
End Class
