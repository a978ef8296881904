<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.btnInputMonthlyRainfall = New System.Windows.Forms.Button()
        Me.btnDisplayStatistics = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lblTotalAnnualRainfall = New System.Windows.Forms.Label()
        Me.lblAverageMonthlyRainfall = New System.Windows.Forms.Label()
        Me.lblMinimumMonthlyRainfall = New System.Windows.Forms.Label()
        Me.lblMaximumMonthlyRainfall = New System.Windows.Forms.Label()
        Me.lstMonthlyRainfall = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnInputMonthlyRainfall
        '
        Me.btnInputMonthlyRainfall.Location = New System.Drawing.Point(63, 232)
        Me.btnInputMonthlyRainfall.Name = "btnInputMonthlyRainfall"
        Me.btnInputMonthlyRainfall.Size = New System.Drawing.Size(80, 40)
        Me.btnInputMonthlyRainfall.TabIndex = 0
        Me.btnInputMonthlyRainfall.Text = "&Input Monthly Rainfall"
        Me.btnInputMonthlyRainfall.UseVisualStyleBackColor = True
        '
        'btnDisplayStatistics
        '
        Me.btnDisplayStatistics.Location = New System.Drawing.Point(149, 232)
        Me.btnDisplayStatistics.Name = "btnDisplayStatistics"
        Me.btnDisplayStatistics.Size = New System.Drawing.Size(80, 40)
        Me.btnDisplayStatistics.TabIndex = 1
        Me.btnDisplayStatistics.Text = "&Display Statistics"
        Me.btnDisplayStatistics.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(235, 232)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(80, 40)
        Me.btnClear.TabIndex = 2
        Me.btnClear.Text = "C&lear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(321, 232)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 40)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "E&xit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblTotalAnnualRainfall
        '
        Me.lblTotalAnnualRainfall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalAnnualRainfall.Location = New System.Drawing.Point(172, 64)
        Me.lblTotalAnnualRainfall.Name = "lblTotalAnnualRainfall"
        Me.lblTotalAnnualRainfall.Size = New System.Drawing.Size(280, 20)
        Me.lblTotalAnnualRainfall.TabIndex = 4
        Me.lblTotalAnnualRainfall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAverageMonthlyRainfall
        '
        Me.lblAverageMonthlyRainfall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAverageMonthlyRainfall.Location = New System.Drawing.Point(172, 97)
        Me.lblAverageMonthlyRainfall.Name = "lblAverageMonthlyRainfall"
        Me.lblAverageMonthlyRainfall.Size = New System.Drawing.Size(280, 20)
        Me.lblAverageMonthlyRainfall.TabIndex = 5
        Me.lblAverageMonthlyRainfall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMinimumMonthlyRainfall
        '
        Me.lblMinimumMonthlyRainfall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMinimumMonthlyRainfall.Location = New System.Drawing.Point(172, 130)
        Me.lblMinimumMonthlyRainfall.Name = "lblMinimumMonthlyRainfall"
        Me.lblMinimumMonthlyRainfall.Size = New System.Drawing.Size(280, 20)
        Me.lblMinimumMonthlyRainfall.TabIndex = 6
        Me.lblMinimumMonthlyRainfall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMaximumMonthlyRainfall
        '
        Me.lblMaximumMonthlyRainfall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMaximumMonthlyRainfall.Location = New System.Drawing.Point(172, 163)
        Me.lblMaximumMonthlyRainfall.Name = "lblMaximumMonthlyRainfall"
        Me.lblMaximumMonthlyRainfall.Size = New System.Drawing.Size(280, 20)
        Me.lblMaximumMonthlyRainfall.TabIndex = 7
        Me.lblMaximumMonthlyRainfall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstMonthlyRainfall
        '
        Me.lstMonthlyRainfall.FormattingEnabled = True
        Me.lstMonthlyRainfall.Location = New System.Drawing.Point(12, 12)
        Me.lstMonthlyRainfall.Name = "lstMonthlyRainfall"
        Me.lstMonthlyRainfall.Size = New System.Drawing.Size(151, 199)
        Me.lstMonthlyRainfall.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(169, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Monthly Rainfall Statistics"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 284)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lstMonthlyRainfall)
        Me.Controls.Add(Me.lblMaximumMonthlyRainfall)
        Me.Controls.Add(Me.lblMinimumMonthlyRainfall)
        Me.Controls.Add(Me.lblAverageMonthlyRainfall)
        Me.Controls.Add(Me.lblTotalAnnualRainfall)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnDisplayStatistics)
        Me.Controls.Add(Me.btnInputMonthlyRainfall)
        Me.Name = "Form1"
        Me.Text = "Rainfall Statistics"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnInputMonthlyRainfall As System.Windows.Forms.Button
    Friend WithEvents btnDisplayStatistics As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblTotalAnnualRainfall As System.Windows.Forms.Label
    Friend WithEvents lblAverageMonthlyRainfall As System.Windows.Forms.Label
    Friend WithEvents lblMinimumMonthlyRainfall As System.Windows.Forms.Label
    Friend WithEvents lblMaximumMonthlyRainfall As System.Windows.Forms.Label
    Friend WithEvents lstMonthlyRainfall As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
