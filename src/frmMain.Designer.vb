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
        Me.txtBirthDay = New System.Windows.Forms.MaskedTextBox()
        Me.lblBirthDay = New System.Windows.Forms.Label()
        Me.lblSign = New System.Windows.Forms.Label()
        Me.txtSign = New System.Windows.Forms.TextBox()
        Me.btnFindSign = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtBirthDay
        '
        Me.txtBirthDay.Location = New System.Drawing.Point(108, 26)
        Me.txtBirthDay.Mask = "00/00/0000"
        Me.txtBirthDay.Name = "txtBirthDay"
        Me.txtBirthDay.Size = New System.Drawing.Size(100, 20)
        Me.txtBirthDay.TabIndex = 0
        Me.txtBirthDay.ValidatingType = GetType(Date)
        '
        'lblBirthDay
        '
        Me.lblBirthDay.AutoSize = True
        Me.lblBirthDay.Location = New System.Drawing.Point(57, 29)
        Me.lblBirthDay.Name = "lblBirthDay"
        Me.lblBirthDay.Size = New System.Drawing.Size(45, 13)
        Me.lblBirthDay.TabIndex = 1
        Me.lblBirthDay.Text = "Birthday"
        '
        'lblSign
        '
        Me.lblSign.AutoSize = True
        Me.lblSign.Location = New System.Drawing.Point(38, 69)
        Me.lblSign.Name = "lblSign"
        Me.lblSign.Size = New System.Drawing.Size(64, 13)
        Me.lblSign.TabIndex = 2
        Me.lblSign.Text = "Zodiac Sign"
        '
        'txtSign
        '
        Me.txtSign.Enabled = False
        Me.txtSign.Location = New System.Drawing.Point(108, 66)
        Me.txtSign.Name = "txtSign"
        Me.txtSign.Size = New System.Drawing.Size(100, 20)
        Me.txtSign.TabIndex = 3
        '
        'btnFindSign
        '
        Me.btnFindSign.Location = New System.Drawing.Point(60, 102)
        Me.btnFindSign.Name = "btnFindSign"
        Me.btnFindSign.Size = New System.Drawing.Size(117, 37)
        Me.btnFindSign.TabIndex = 4
        Me.btnFindSign.Text = "Find Zodiac Sign"
        Me.btnFindSign.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(252, 173)
        Me.Controls.Add(Me.btnFindSign)
        Me.Controls.Add(Me.txtSign)
        Me.Controls.Add(Me.lblSign)
        Me.Controls.Add(Me.lblBirthDay)
        Me.Controls.Add(Me.txtBirthDay)
        Me.Name = "frmMain"
        Me.Text = "Assignment 3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBirthDay As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblBirthDay As System.Windows.Forms.Label
    Friend WithEvents lblSign As System.Windows.Forms.Label
    Friend WithEvents txtSign As System.Windows.Forms.TextBox
    Friend WithEvents btnFindSign As System.Windows.Forms.Button

End Class
