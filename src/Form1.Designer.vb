<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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
        Me.lbAllowed = New System.Windows.Forms.ListBox
        Me.lbBlocked = New System.Windows.Forms.ListBox
        Me.lbDelayed = New System.Windows.Forms.ListBox
        Me.lblZdrojPoložky = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblNázev = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton85 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SuspendLayout()
        '
        'lbAllowed
        '
        Me.lbAllowed.FormattingEnabled = True
        Me.lbAllowed.Location = New System.Drawing.Point(12, 12)
        Me.lbAllowed.Name = "lbAllowed"
        Me.lbAllowed.Size = New System.Drawing.Size(200, 225)
        Me.lbAllowed.TabIndex = 0
        Me.lbAllowed.Tag = "Allowed"
        '
        'lbBlocked
        '
        Me.lbBlocked.FormattingEnabled = True
        Me.lbBlocked.Location = New System.Drawing.Point(218, 12)
        Me.lbBlocked.Name = "lbBlocked"
        Me.lbBlocked.Size = New System.Drawing.Size(200, 225)
        Me.lbBlocked.TabIndex = 1
        Me.lbBlocked.Tag = "Blocked"
        '
        'lbDelayed
        '
        Me.lbDelayed.FormattingEnabled = True
        Me.lbDelayed.Location = New System.Drawing.Point(424, 12)
        Me.lbDelayed.Name = "lbDelayed"
        Me.lbDelayed.Size = New System.Drawing.Size(200, 225)
        Me.lbDelayed.TabIndex = 2
        Me.lbDelayed.Tag = "Delayed"
        '
        'lblZdrojPoložky
        '
        Me.lblZdrojPoložky.Location = New System.Drawing.Point(12, 247)
        Me.lblZdrojPoložky.Name = "lblZdrojPoložky"
        Me.lblZdrojPoložky.TabIndex = 3
        Me.lblZdrojPoložky.Values.Text = ""
        '
        'lblNázev
        '
        Me.lblNázev.Location = New System.Drawing.Point(100, 247)
        Me.lblNázev.Name = "lblNázev"
        Me.lblNázev.TabIndex = 4
        Me.lblNázev.Values.Text = ""
        '
        'KryptonButton85
        '
        Me.KryptonButton85.Location = New System.Drawing.Point(524, 243)
        Me.KryptonButton85.Name = "KryptonButton85"
        Me.KryptonButton85.Size = New System.Drawing.Size(100, 25)
        Me.KryptonButton85.TabIndex = 5
        Me.KryptonButton85.Values.Text = "Odstranit"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 280)
        Me.Controls.Add(Me.lbAllowed)
        Me.Controls.Add(Me.lbBlocked)
        Me.Controls.Add(Me.lbDelayed)
        Me.Controls.Add(Me.lblZdrojPoložky)
        Me.Controls.Add(Me.lblNázev)
        Me.Controls.Add(Me.KryptonButton85)
        Me.Name = "Form1"
        Me.Text = "Gold! StartupControl"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbAllowed As System.Windows.Forms.ListBox
    Friend WithEvents lbBlocked As System.Windows.Forms.ListBox
    Friend WithEvents lbDelayed As System.Windows.Forms.ListBox
    Friend WithEvents KryptonButton85 As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
