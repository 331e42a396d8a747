<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomChord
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbInt0 = New System.Windows.Forms.ComboBox()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmbInt1 = New System.Windows.Forms.ComboBox()
        Me.cmbInt2 = New System.Windows.Forms.ComboBox()
        Me.cmbInt3 = New System.Windows.Forms.ComboBox()
        Me.cmbInt4 = New System.Windows.Forms.ComboBox()
        Me.cmbInt5 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbInt6 = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Intervallo 1:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Intervallo 2:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 167)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Intervallo 3:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 197)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Intervallo 4:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Seleziona gli intervalli desiderati (espressi in S"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Tonica:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "dalla tonica):"
        '
        'cmbInt0
        '
        Me.cmbInt0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInt0.Enabled = False
        Me.cmbInt0.FormattingEnabled = True
        Me.cmbInt0.Items.AddRange(New Object() {"0"})
        Me.cmbInt0.Location = New System.Drawing.Point(114, 75)
        Me.cmbInt0.Name = "cmbInt0"
        Me.cmbInt0.Size = New System.Drawing.Size(207, 24)
        Me.cmbInt0.TabIndex = 8
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(63, 313)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(94, 35)
        Me.cmdOk.TabIndex = 9
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(163, 313)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(94, 35)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Annulla"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmbInt1
        '
        Me.cmbInt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInt1.FormattingEnabled = True
        Me.cmbInt1.Items.AddRange(New Object() {"<vuoto>", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13"})
        Me.cmbInt1.Location = New System.Drawing.Point(114, 105)
        Me.cmbInt1.Name = "cmbInt1"
        Me.cmbInt1.Size = New System.Drawing.Size(207, 24)
        Me.cmbInt1.TabIndex = 11
        '
        'cmbInt2
        '
        Me.cmbInt2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInt2.FormattingEnabled = True
        Me.cmbInt2.Items.AddRange(New Object() {"<vuoto>"})
        Me.cmbInt2.Location = New System.Drawing.Point(114, 134)
        Me.cmbInt2.Name = "cmbInt2"
        Me.cmbInt2.Size = New System.Drawing.Size(207, 24)
        Me.cmbInt2.TabIndex = 12
        '
        'cmbInt3
        '
        Me.cmbInt3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInt3.FormattingEnabled = True
        Me.cmbInt3.Items.AddRange(New Object() {"<vuoto>"})
        Me.cmbInt3.Location = New System.Drawing.Point(114, 164)
        Me.cmbInt3.Name = "cmbInt3"
        Me.cmbInt3.Size = New System.Drawing.Size(207, 24)
        Me.cmbInt3.TabIndex = 13
        '
        'cmbInt4
        '
        Me.cmbInt4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInt4.FormattingEnabled = True
        Me.cmbInt4.Items.AddRange(New Object() {"<vuoto>"})
        Me.cmbInt4.Location = New System.Drawing.Point(114, 194)
        Me.cmbInt4.Name = "cmbInt4"
        Me.cmbInt4.Size = New System.Drawing.Size(207, 24)
        Me.cmbInt4.TabIndex = 14
        '
        'cmbInt5
        '
        Me.cmbInt5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInt5.FormattingEnabled = True
        Me.cmbInt5.Items.AddRange(New Object() {"<vuoto>"})
        Me.cmbInt5.Location = New System.Drawing.Point(114, 224)
        Me.cmbInt5.Name = "cmbInt5"
        Me.cmbInt5.Size = New System.Drawing.Size(207, 24)
        Me.cmbInt5.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 227)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 17)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Intervallo 5:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 257)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 17)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Intervallo 6:"
        '
        'cmbInt6
        '
        Me.cmbInt6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInt6.FormattingEnabled = True
        Me.cmbInt6.Items.AddRange(New Object() {"<vuoto>"})
        Me.cmbInt6.Location = New System.Drawing.Point(114, 254)
        Me.cmbInt6.Name = "cmbInt6"
        Me.cmbInt6.Size = New System.Drawing.Size(207, 24)
        Me.cmbInt6.TabIndex = 18
        '
        'frmCustomChord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 355)
        Me.Controls.Add(Me.cmbInt6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbInt5)
        Me.Controls.Add(Me.cmbInt4)
        Me.Controls.Add(Me.cmbInt3)
        Me.Controls.Add(Me.cmbInt2)
        Me.Controls.Add(Me.cmbInt1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmbInt0)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomChord"
        Me.Text = "Accordo personalizzato"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents cmbInt0 As ComboBox
    Friend WithEvents cmdOk As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmbInt1 As ComboBox
    Friend WithEvents cmbInt2 As ComboBox
    Friend WithEvents cmbInt3 As ComboBox
    Friend WithEvents cmbInt4 As ComboBox
    Friend WithEvents cmbInt5 As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents cmbInt6 As ComboBox
End Class
