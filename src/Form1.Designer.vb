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
        Me.chkNetworkplaces = New System.Windows.Forms.CheckBox()
        Me.chkRecyclebin = New System.Windows.Forms.CheckBox()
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
        'chkNetworkplaces
        '
        Me.chkNetworkplaces.AutoSize = True
        Me.chkNetworkplaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNetworkplaces.Location = New System.Drawing.Point(110, 190)
        Me.chkNetworkplaces.Name = "chkNetworkplaces"
        Me.chkNetworkplaces.Size = New System.Drawing.Size(302, 20)
        Me.chkNetworkplaces.TabIndex = 13
        Me.chkNetworkplaces.Text = """My Music"" icon is no longer displayed"
        Me.chkNetworkplaces.UseVisualStyleBackColor = True
        '
        'chkRecyclebin
        '
        Me.chkRecyclebin.AutoSize = True
        Me.chkRecyclebin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRecyclebin.Location = New System.Drawing.Point(110, 156)
        Me.chkRecyclebin.Name = "chkRecyclebin"
        Me.chkRecyclebin.Size = New System.Drawing.Size(318, 20)
        Me.chkRecyclebin.TabIndex = 12
        Me.chkRecyclebin.Text = """My Pictures"" icon is no longer displayed"
        Me.chkRecyclebin.UseVisualStyleBackColor = True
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
        Me.Controls.Add(Me.chkNetworkplaces)
        Me.Controls.Add(Me.chkRecyclebin)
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
    Friend WithEvents chkNetworkplaces As System.Windows.Forms.CheckBox
    Friend WithEvents chkRecyclebin As System.Windows.Forms.CheckBox
    Friend WithEvents chkMydocuments As System.Windows.Forms.CheckBox
    Friend WithEvents chkMycomputer As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaskmanager As System.Windows.Forms.CheckBox

End Class
