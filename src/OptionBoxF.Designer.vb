<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionBoxF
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
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.BTNOption1 = New System.Windows.Forms.Button()
        Me.BTNOption3 = New System.Windows.Forms.Button()
        Me.BTNOption2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblMessage
        '
        Me.LblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.Maroon
        Me.LblMessage.Location = New System.Drawing.Point(22, 18)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(182, 20)
        Me.LblMessage.TabIndex = 0
        Me.LblMessage.Text = "Välj"
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTNOption1
        '
        Me.BTNOption1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNOption1.Location = New System.Drawing.Point(22, 41)
        Me.BTNOption1.Name = "BTNOption1"
        Me.BTNOption1.Size = New System.Drawing.Size(182, 46)
        Me.BTNOption1.TabIndex = 1
        Me.BTNOption1.Text = "Button1"
        Me.BTNOption1.UseVisualStyleBackColor = True
        '
        'BTNOption3
        '
        Me.BTNOption3.Location = New System.Drawing.Point(26, 174)
        Me.BTNOption3.Name = "BTNOption3"
        Me.BTNOption3.Size = New System.Drawing.Size(178, 24)
        Me.BTNOption3.TabIndex = 2
        Me.BTNOption3.Text = "Avbryt"
        Me.BTNOption3.UseVisualStyleBackColor = True
        '
        'BTNOption2
        '
        Me.BTNOption2.BackColor = System.Drawing.Color.White
        Me.BTNOption2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTNOption2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNOption2.Location = New System.Drawing.Point(22, 93)
        Me.BTNOption2.Name = "BTNOption2"
        Me.BTNOption2.Size = New System.Drawing.Size(182, 61)
        Me.BTNOption2.TabIndex = 3
        Me.BTNOption2.Text = "Button1"
        Me.BTNOption2.UseVisualStyleBackColor = False
        '
        'OptionBoxF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(227, 227)
        Me.Controls.Add(Me.BTNOption2)
        Me.Controls.Add(Me.BTNOption3)
        Me.Controls.Add(Me.BTNOption1)
        Me.Controls.Add(Me.LblMessage)
        Me.Name = "OptionBoxF"
        Me.Text = "OptionBox"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblMessage As Label
    Friend WithEvents BTNOption1 As Button
    Friend WithEvents BTNOption3 As Button
    Friend WithEvents BTNOption2 As Button
End Class
