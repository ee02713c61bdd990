<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.btnLoop = New System.Windows.Forms.Button
        Me.btnError = New System.Windows.Forms.Button
        Me.btnDialog = New System.Windows.Forms.Button
        Me.btnTimerLoop = New System.Windows.Forms.Button
        Me.lblWhatItDo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnLoop
        '
        Me.btnLoop.Location = New System.Drawing.Point(12, 12)
        Me.btnLoop.Name = "btnLoop"
        Me.btnLoop.Size = New System.Drawing.Size(75, 23)
        Me.btnLoop.TabIndex = 0
        Me.btnLoop.Text = "1 = 1"
        Me.btnLoop.UseVisualStyleBackColor = True
        '
        'btnError
        '
        Me.btnError.Location = New System.Drawing.Point(12, 41)
        Me.btnError.Name = "btnError"
        Me.btnError.Size = New System.Drawing.Size(75, 23)
        Me.btnError.TabIndex = 1
        Me.btnError.Text = "Error"
        Me.btnError.UseVisualStyleBackColor = True
        '
        'btnDialog
        '
        Me.btnDialog.Location = New System.Drawing.Point(12, 70)
        Me.btnDialog.Name = "btnDialog"
        Me.btnDialog.Size = New System.Drawing.Size(75, 23)
        Me.btnDialog.TabIndex = 2
        Me.btnDialog.Text = "Dialog"
        Me.btnDialog.UseVisualStyleBackColor = True
        '
        'btnTimerLoop
        '
        Me.btnTimerLoop.Location = New System.Drawing.Point(12, 99)
        Me.btnTimerLoop.Name = "btnTimerLoop"
        Me.btnTimerLoop.Size = New System.Drawing.Size(75, 23)
        Me.btnTimerLoop.TabIndex = 3
        Me.btnTimerLoop.Text = "Timer Loop"
        Me.btnTimerLoop.UseVisualStyleBackColor = True
        '
        'lblWhatItDo
        '
        Me.lblWhatItDo.AutoSize = True
        Me.lblWhatItDo.Location = New System.Drawing.Point(12, 135)
        Me.lblWhatItDo.Name = "lblWhatItDo"
        Me.lblWhatItDo.Size = New System.Drawing.Size(28, 13)
        Me.lblWhatItDo.TabIndex = 4
        Me.lblWhatItDo.Text = "eh..."
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.lblWhatItDo)
        Me.Controls.Add(Me.btnTimerLoop)
        Me.Controls.Add(Me.btnDialog)
        Me.Controls.Add(Me.btnError)
        Me.Controls.Add(Me.btnLoop)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crasher"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnLoop As System.Windows.Forms.Button
    Friend WithEvents btnError As System.Windows.Forms.Button
    Friend WithEvents btnDialog As System.Windows.Forms.Button
    Friend WithEvents btnTimerLoop As System.Windows.Forms.Button
    Friend WithEvents lblWhatItDo As System.Windows.Forms.Label

End Class
