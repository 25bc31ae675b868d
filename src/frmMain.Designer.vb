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
        Me.lblLetterGrade = New System.Windows.Forms.Label()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.txtLetterGrade = New System.Windows.Forms.TextBox()
        Me.txtScore = New System.Windows.Forms.TextBox()
        Me.rbtScore = New System.Windows.Forms.RadioButton()
        Me.rbtLetterGrade = New System.Windows.Forms.RadioButton()
        Me.grpInput = New System.Windows.Forms.GroupBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.grpInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLetterGrade
        '
        Me.lblLetterGrade.AutoSize = True
        Me.lblLetterGrade.Location = New System.Drawing.Point(32, 29)
        Me.lblLetterGrade.Name = "lblLetterGrade"
        Me.lblLetterGrade.Size = New System.Drawing.Size(66, 13)
        Me.lblLetterGrade.TabIndex = 0
        Me.lblLetterGrade.Text = "Letter Grade"
        '
        'lblScore
        '
        Me.lblScore.AutoSize = True
        Me.lblScore.Location = New System.Drawing.Point(32, 64)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(35, 13)
        Me.lblScore.TabIndex = 1
        Me.lblScore.Text = "Score"
        '
        'txtLetterGrade
        '
        Me.txtLetterGrade.Location = New System.Drawing.Point(114, 26)
        Me.txtLetterGrade.Name = "txtLetterGrade"
        Me.txtLetterGrade.Size = New System.Drawing.Size(100, 20)
        Me.txtLetterGrade.TabIndex = 2
        '
        'txtScore
        '
        Me.txtScore.Enabled = False
        Me.txtScore.Location = New System.Drawing.Point(114, 61)
        Me.txtScore.Name = "txtScore"
        Me.txtScore.Size = New System.Drawing.Size(100, 20)
        Me.txtScore.TabIndex = 3
        '
        'rbtScore
        '
        Me.rbtScore.AutoSize = True
        Me.rbtScore.Location = New System.Drawing.Point(6, 42)
        Me.rbtScore.Name = "rbtScore"
        Me.rbtScore.Size = New System.Drawing.Size(53, 17)
        Me.rbtScore.TabIndex = 4
        Me.rbtScore.Text = "Score"
        Me.rbtScore.UseVisualStyleBackColor = True
        '
        'rbtLetterGrade
        '
        Me.rbtLetterGrade.AutoSize = True
        Me.rbtLetterGrade.Checked = True
        Me.rbtLetterGrade.Location = New System.Drawing.Point(6, 19)
        Me.rbtLetterGrade.Name = "rbtLetterGrade"
        Me.rbtLetterGrade.Size = New System.Drawing.Size(84, 17)
        Me.rbtLetterGrade.TabIndex = 5
        Me.rbtLetterGrade.TabStop = True
        Me.rbtLetterGrade.Text = "Letter Grade"
        Me.rbtLetterGrade.UseVisualStyleBackColor = True
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.rbtLetterGrade)
        Me.grpInput.Controls.Add(Me.rbtScore)
        Me.grpInput.Location = New System.Drawing.Point(70, 94)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(100, 70)
        Me.grpInput.TabIndex = 6
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "Input Method"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(70, 187)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 38)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 245)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpInput)
        Me.Controls.Add(Me.txtScore)
        Me.Controls.Add(Me.txtLetterGrade)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.lblLetterGrade)
        Me.Name = "frmMain"
        Me.Text = "Select Case Example"
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLetterGrade As System.Windows.Forms.Label
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents txtLetterGrade As System.Windows.Forms.TextBox
    Friend WithEvents txtScore As System.Windows.Forms.TextBox
    Friend WithEvents rbtScore As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLetterGrade As System.Windows.Forms.RadioButton
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
