<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdunregister = New System.Windows.Forms.Button()
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.AxActiveLock1 = New Axactivelock1884.AxActiveLock()
        CType(Me.AxActiveLock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(370, 20)
        Me.Label1.Text = "Remove the registration of this copy."
        '
        'cmdunregister
        '
        Me.cmdunregister.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdunregister.Location = New System.Drawing.Point(41, 90)
        Me.cmdunregister.Name = "cmdunregister"
        Me.cmdunregister.Size = New System.Drawing.Size(90, 23)
        Me.cmdunregister.TabIndex = 1
        Me.cmdunregister.Text = "UnRegister"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.Location = New System.Drawing.Point(305, 90)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(90, 23)
        Me.cmdclose.TabIndex = 2
        Me.cmdclose.Text = "Close"
        '
        'AxActiveLock1
        '
        Me.AxActiveLock1.Enabled = True
        Me.AxActiveLock1.Location = New System.Drawing.Point(200, 90)
        Me.AxActiveLock1.Name = "AxActiveLock1"
        Me.AxActiveLock1.Size = New System.Drawing.Size(32, 31)
        '
        'Dialog2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(423, 135)
        Me.ControlBox = False
        Me.Controls.Add(Me.AxActiveLock1)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdunregister)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Dialog2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UnRegister - Shoe Shop POS"
        CType(Me.AxActiveLock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdunregister As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents AxActiveLock1 As Axactivelock1884.AxActiveLock
End Class
