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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ReactorTheme1 = New TextToBase64.ReactorTheme()
        Me.ReactorButton4 = New TextToBase64.ReactorButton()
        Me.ReactorButton3 = New TextToBase64.ReactorButton()
        Me.ReactorButton2 = New TextToBase64.ReactorButton()
        Me.ReactorButton1 = New TextToBase64.ReactorButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ReactorTheme1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Text Files|*.txt"
        '
        'ReactorTheme1
        '
        Me.ReactorTheme1.Controls.Add(Me.ReactorButton4)
        Me.ReactorTheme1.Controls.Add(Me.ReactorButton3)
        Me.ReactorTheme1.Controls.Add(Me.ReactorButton2)
        Me.ReactorTheme1.Controls.Add(Me.ReactorButton1)
        Me.ReactorTheme1.Controls.Add(Me.TextBox1)
        Me.ReactorTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReactorTheme1.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorTheme1.Location = New System.Drawing.Point(0, 0)
        Me.ReactorTheme1.Name = "ReactorTheme1"
        Me.ReactorTheme1.Size = New System.Drawing.Size(609, 426)
        Me.ReactorTheme1.TabIndex = 0
        Me.ReactorTheme1.Text = "Text to Base64 encrypter by selrenia"
        '
        'ReactorButton4
        '
        Me.ReactorButton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorButton4.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorButton4.Location = New System.Drawing.Point(509, 391)
        Me.ReactorButton4.Name = "ReactorButton4"
        Me.ReactorButton4.Size = New System.Drawing.Size(88, 21)
        Me.ReactorButton4.TabIndex = 6
        Me.ReactorButton4.Text = "save to file"
        '
        'ReactorButton3
        '
        Me.ReactorButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorButton3.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorButton3.Location = New System.Drawing.Point(404, 391)
        Me.ReactorButton3.Name = "ReactorButton3"
        Me.ReactorButton3.Size = New System.Drawing.Size(99, 21)
        Me.ReactorButton3.TabIndex = 5
        Me.ReactorButton3.Text = "Load text from file"
        '
        'ReactorButton2
        '
        Me.ReactorButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorButton2.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorButton2.Location = New System.Drawing.Point(316, 359)
        Me.ReactorButton2.Name = "ReactorButton2"
        Me.ReactorButton2.Size = New System.Drawing.Size(94, 23)
        Me.ReactorButton2.TabIndex = 4
        Me.ReactorButton2.Text = "decrypt"
        '
        'ReactorButton1
        '
        Me.ReactorButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorButton1.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorButton1.Location = New System.Drawing.Point(216, 359)
        Me.ReactorButton1.Name = "ReactorButton1"
        Me.ReactorButton1.Size = New System.Drawing.Size(93, 24)
        Me.ReactorButton1.TabIndex = 3
        Me.ReactorButton1.Text = "encrypt"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 34)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(585, 318)
        Me.TextBox1.TabIndex = 2
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 426)
        Me.Controls.Add(Me.ReactorTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text To Base64 by Selrenia"
        Me.ReactorTheme1.ResumeLayout(False)
        Me.ReactorTheme1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReactorTheme1 As TextToBase64.ReactorTheme
    Friend WithEvents ReactorButton2 As TextToBase64.ReactorButton
    Friend WithEvents ReactorButton1 As TextToBase64.ReactorButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ReactorButton3 As TextToBase64.ReactorButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ReactorButton4 As TextToBase64.ReactorButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

End Class
