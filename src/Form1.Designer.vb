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
        Me.btnRepairwizard = New System.Windows.Forms.Button()
        Me.chkMymusic = New System.Windows.Forms.CheckBox()
        Me.chkMypictures = New System.Windows.Forms.CheckBox()
        Me.chkMydocuments = New System.Windows.Forms.CheckBox()
        Me.chkMycomputer = New System.Windows.Forms.CheckBox()
        Me.chkTaskmanager = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btnRepairwizard
        '
        Me.btnRepairwizard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRepairwizard.BackColor = System.Drawing.Color.SteelBlue
        Me.btnRepairwizard.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRepairwizard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepairwizard.ForeColor = System.Drawing.Color.White
        Me.btnRepairwizard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRepairwizard.Location = New System.Drawing.Point(213, 266)
        Me.btnRepairwizard.Name = "btnRepairwizard"
        Me.btnRepairwizard.Size = New System.Drawing.Size(250, 37)
        Me.btnRepairwizard.TabIndex = 14
        Me.btnRepairwizard.Text = "Fix Selected"
        Me.btnRepairwizard.UseVisualStyleBackColor = False
        '
        'chkMymusic
        '
        Me.chkMymusic.AutoSize = True
        Me.chkMymusic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMymusic.Location = New System.Drawing.Point(110, 190)
        Me.chkMymusic.Name = "chkMymusic"
        Me.chkMymusic.Size = New System.Drawing.Size(302, 20)
        Me.chkMymusic.TabIndex = 13
        Me.chkMymusic.Text = """My Music"" icon is no longer displayed"
        Me.chkMymusic.UseVisualStyleBackColor = True
        '
        'chkMypictures
        '
        Me.chkMypictures.AutoSize = True
        Me.chkMypictures.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMypictures.Location = New System.Drawing.Point(110, 156)
        Me.chkMypictures.Name = "chkMypictures"
        Me.chkMypictures.Size = New System.Drawing.Size(318, 20)
        Me.chkMypictures.TabIndex = 12
        Me.chkMypictures.Text = """My Pictures"" icon is no longer displayed"
        Me.chkMypictures.UseVisualStyleBackColor = True
        '
        'chkMydocuments
        '
        Me.chkMydocuments.AutoSize = True
        Me.chkMydocuments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMydocuments.Location = New System.Drawing.Point(110, 123)
        Me.chkMydocuments.Name = "chkMydocuments"
        Me.chkMydocuments.Size = New System.Drawing.Size(339, 20)
        Me.chkMydocuments.TabIndex = 11
        Me.chkMydocuments.Text = """My Documents"" icon is no longer displayed"
        Me.chkMydocuments.UseVisualStyleBackColor = True
        '
        'chkMycomputer
        '
        Me.chkMycomputer.AutoSize = True
        Me.chkMycomputer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMycomputer.Location = New System.Drawing.Point(110, 89)
        Me.chkMycomputer.Name = "chkMycomputer"
        Me.chkMycomputer.Size = New System.Drawing.Size(329, 20)
        Me.chkMycomputer.TabIndex = 10
        Me.chkMycomputer.Text = """My Computer"" icon is no longer displayed"
        Me.chkMycomputer.UseVisualStyleBackColor = True
        '
        'chkTaskmanager
        '
        Me.chkTaskmanager.AutoSize = True
        Me.chkTaskmanager.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaskmanager.Location = New System.Drawing.Point(110, 58)
        Me.chkTaskmanager.Name = "chkTaskmanager"
        Me.chkTaskmanager.Size = New System.Drawing.Size(192, 20)
        Me.chkTaskmanager.TabIndex = 9
        Me.chkTaskmanager.Text = "Taskmanager Disabled"
        Me.chkTaskmanager.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 392)
        Me.Controls.Add(Me.btnRepairwizard)
        Me.Controls.Add(Me.chkMymusic)
        Me.Controls.Add(Me.chkMypictures)
        Me.Controls.Add(Me.chkMydocuments)
        Me.Controls.Add(Me.chkMycomputer)
        Me.Controls.Add(Me.chkTaskmanager)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fix Shortcut"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRepairwizard As System.Windows.Forms.Button
    Friend WithEvents chkMymusic As System.Windows.Forms.CheckBox
    Friend WithEvents chkMypictures As System.Windows.Forms.CheckBox
    Friend WithEvents chkMydocuments As System.Windows.Forms.CheckBox
    Friend WithEvents chkMycomputer As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaskmanager As System.Windows.Forms.CheckBox

End Class
