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
        Me.txt53 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt52 = New System.Windows.Forms.TextBox()
        Me.txt51 = New System.Windows.Forms.TextBox()
        Me.txt351 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt53
        '
        Me.txt53.BackColor = System.Drawing.Color.White
        Me.txt53.Location = New System.Drawing.Point(55, 12)
        Me.txt53.Name = "txt53"
        Me.txt53.ReadOnly = True
        Me.txt53.Size = New System.Drawing.Size(166, 23)
        Me.txt53.TabIndex = 2
        Me.txt53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(146, 128)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Refresh"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txt52
        '
        Me.txt52.BackColor = System.Drawing.Color.White
        Me.txt52.Location = New System.Drawing.Point(55, 41)
        Me.txt52.Name = "txt52"
        Me.txt52.ReadOnly = True
        Me.txt52.Size = New System.Drawing.Size(166, 23)
        Me.txt52.TabIndex = 4
        Me.txt52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt51
        '
        Me.txt51.BackColor = System.Drawing.Color.White
        Me.txt51.Location = New System.Drawing.Point(55, 70)
        Me.txt51.Name = "txt51"
        Me.txt51.ReadOnly = True
        Me.txt51.Size = New System.Drawing.Size(166, 23)
        Me.txt51.TabIndex = 6
        Me.txt51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt351
        '
        Me.txt351.BackColor = System.Drawing.Color.White
        Me.txt351.Location = New System.Drawing.Point(55, 99)
        Me.txt351.Name = "txt351"
        Me.txt351.ReadOnly = True
        Me.txt351.Size = New System.Drawing.Size(166, 23)
        Me.txt351.TabIndex = 8
        Me.txt351.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "v5.3:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "v5.2:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "v5.1:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "v3.51:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(233, 163)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt351)
        Me.Controls.Add(Me.txt51)
        Me.Controls.Add(Me.txt52)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txt53)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "MySQL Connector"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt53 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt52 As System.Windows.Forms.TextBox
    Friend WithEvents txt51 As System.Windows.Forms.TextBox
    Friend WithEvents txt351 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
