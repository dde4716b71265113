<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutWindow))
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rchtxt_About2 = New System.Windows.Forms.RichTextBox()
        Me.chk_Debug = New System.Windows.Forms.CheckBox()
        Me.lbl_Debug = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.rchtxt_About1 = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        'btn_Close
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.ForeColor = System.Drawing.Color.Black
        Me.btn_Close.Location = New System.Drawing.Point(286, 487)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(166, 23)
        Me.btn_Close.TabIndex = 1
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Version History"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "About"
        'rchtxt_About2
        Me.rchtxt_About2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.rchtxt_About2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rchtxt_About2.Location = New System.Drawing.Point(286, 27)
        Me.rchtxt_About2.Name = "rchtxt_About2"
        Me.rchtxt_About2.ReadOnly = True
        Me.rchtxt_About2.Size = New System.Drawing.Size(122, 63)
        Me.rchtxt_About2.TabIndex = 4
        Me.rchtxt_About2.Text = "Contoso Labs" & Global.Microsoft.VisualBasic.ChrW(10) & "Alex Sample" & Global.Microsoft.VisualBasic.ChrW(10) & "2014-2017"
        'chk_Debug
        Me.chk_Debug.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk_Debug.AutoSize = True
        Me.chk_Debug.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.chk_Debug.FlatAppearance.BorderSize = 0
        Me.chk_Debug.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_Debug.ForeColor = System.Drawing.Color.Red
        Me.chk_Debug.Location = New System.Drawing.Point(66, 6)
        Me.chk_Debug.Name = "chk_Debug"
        Me.chk_Debug.Size = New System.Drawing.Size(32, 23)
        Me.chk_Debug.TabIndex = 5
        Me.chk_Debug.Text = "     "
        Me.chk_Debug.UseVisualStyleBackColor = False
        'lbl_Debug
        Me.lbl_Debug.AutoSize = True
        Me.lbl_Debug.ForeColor = System.Drawing.Color.Red
        Me.lbl_Debug.Location = New System.Drawing.Point(117, 11)
        Me.lbl_Debug.Name = "lbl_Debug"
        Me.lbl_Debug.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Debug.TabIndex = 6
        Me.lbl_Debug.Text = "Debug"
        'RichTextBox1
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(33, 113)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(419, 368)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        'rchtxt_About1
        Me.rchtxt_About1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.rchtxt_About1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rchtxt_About1.Location = New System.Drawing.Point(15, 27)
        Me.rchtxt_About1.Name = "rchtxt_About1"
        Me.rchtxt_About1.ReadOnly = True
        Me.rchtxt_About1.Size = New System.Drawing.Size(167, 63)
        Me.rchtxt_About1.TabIndex = 8
        Me.rchtxt_About1.Text = "Ping Test"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(283, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Copyright"
        'AboutWindow
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(464, 522)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rchtxt_About1)
        Me.Controls.Add(Me.lbl_Debug)
        Me.Controls.Add(Me.chk_Debug)
        Me.Controls.Add(Me.rchtxt_About2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.RichTextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutWindow"
        Me.Text = "Ping What? Ping Whom?"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rchtxt_About2 As System.Windows.Forms.RichTextBox
    Friend WithEvents chk_Debug As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Debug As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rchtxt_About1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
