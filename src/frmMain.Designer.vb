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
        Me.lstRoot = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbScale = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtScaleStruct = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbChord = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtChordStruct = New System.Windows.Forms.TextBox()
        Me.lstScaleNotes = New System.Windows.Forms.ListBox()
        Me.lstChordNotes = New System.Windows.Forms.ListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.optSharp = New System.Windows.Forms.RadioButton()
        Me.optFlat = New System.Windows.Forms.RadioButton()
        Me.picScale = New System.Windows.Forms.PictureBox()
        Me.picChord = New System.Windows.Forms.PictureBox()
        CType(Me.picScale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstRoot
        '
        Me.lstRoot.FormattingEnabled = True
        Me.lstRoot.ItemHeight = 16
        Me.lstRoot.Items.AddRange(New Object() {"C", "C#", "D", "D#", "E", "F", "F#", "G", "G#", "A", "A#", "B"})
        Me.lstRoot.Location = New System.Drawing.Point(2, 28)
        Me.lstRoot.Name = "lstRoot"
        Me.lstRoot.Size = New System.Drawing.Size(60, 324)
        Me.lstRoot.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-1, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Tonica:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(75, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Scala:"
        '
        'cmbScale
        '
        Me.cmbScale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScale.FormattingEnabled = True
        Me.cmbScale.Items.AddRange(New Object() {"[Diat I] modo ionico (scala maggiore)", "[Diat II] modo dorico", "[Diat III] modo frigio", "[Diat IV] modo lidio", "[Diat V] modo misolidio", "[Diat VI] modo eolio (scala minore)", "[Diat VII] modo locrio", "[Arm I] modo eolio 7M (scala minore armonica)", "[Arm II] modo locrio bequadro 6", "[Arm III] modo ionico aumentato", "[Arm IV] modo dorico #4", "[Arm V] modo misolidio b2b6 (frigio dominante)", "[Arm VI] modo lidio 2^ aumentata", "[Arm VII] modo superlocrio diminuito", "[Mel I] modo dorico 7M (scala mi" & _
            "nore melodica)", "[Mel II] modo dorico b2", "[Mel III] modo lidio aumentato", "[Mel IV] modo lidio dominante", "[Mel V] modo misolidio 6m", "[Mel VI] modo locrio 2M", "[Mel VII] modo superlocrio"})
        Me.cmbScale.Location = New System.Drawing.Point(178, 181)
        Me.cmbScale.Name = "cmbScale"
        Me.cmbScale.Size = New System.Drawing.Size(329, 24)
        Me.cmbScale.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(513, 186)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Struttura:"
        '
        'txtScaleStruct
        '
        Me.txtScaleStruct.Location = New System.Drawing.Point(601, 183)
        Me.txtScaleStruct.Name = "txtScaleStruct"
        Me.txtScaleStruct.ReadOnly = True
        Me.txtScaleStruct.Size = New System.Drawing.Size(312, 22)
        Me.txtScaleStruct.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(75, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Note scala:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(75, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Accordo:"
        '
        'cmbChord
        '
        Me.cmbChord.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChord.FormattingEnabled = True
        Me.cmbChord.Items.AddRange(New Object() {"Personalizzato...", "M (Maj)", "m (min, -)", "dim", "M7 (Maj7)", "m7 (min7, -7)", "7 (dom7)", "m7b5"})
        Me.cmbChord.Location = New System.Drawing.Point(178, 28)
        Me.cmbChord.Name = "cmbChord"
        Me.cmbChord.Size = New System.Drawing.Size(329, 24)
        Me.cmbChord.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(513, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Struttura:"
        '
        'txtChordStruct
        '
        Me.txtChordStruct.Location = New System.Drawing.Point(601, 31)
        Me.txtChordStruct.Name = "txtChordStruct"
        Me.txtChordStruct.ReadOnly = True
        Me.txtChordStruct.Size = New System.Drawing.Size(312, 22)
        Me.txtChordStruct.TabIndex = 11
        '
        'lstScaleNotes
        '
        Me.lstScaleNotes.FormattingEnabled = True
        Me.lstScaleNotes.ItemHeight = 16
        Me.lstScaleNotes.Location = New System.Drawing.Point(178, 220)
        Me.lstScaleNotes.Name = "lstScaleNotes"
        Me.lstScaleNotes.Size = New System.Drawing.Size(735, 132)
        Me.lstScaleNotes.TabIndex = 12
        '
        'lstChordNotes
        '
        Me.lstChordNotes.FormattingEnabled = True
        Me.lstChordNotes.ItemHeight = 16
        Me.lstChordNotes.Location = New System.Drawing.Point(178, 63)
        Me.lstChordNotes.Name = "lstChordNotes"
        Me.lstChordNotes.Size = New System.Drawing.Size(735, 100)
        Me.lstChordNotes.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(75, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 17)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Note accordo:"
        '
        'optSharp
        '
        Me.optSharp.AutoSize = True
        Me.optSharp.Checked = True
        Me.optSharp.Location = New System.Drawing.Point(80, 328)
        Me.optSharp.Name = "optSharp"
        Me.optSharp.Size = New System.Drawing.Size(37, 21)
        Me.optSharp.TabIndex = 17
        Me.optSharp.TabStop = True
        Me.optSharp.Text = "#"
        Me.optSharp.UseVisualStyleBackColor = True
        '
        'optFlat
        '
        Me.optFlat.AutoSize = True
        Me.optFlat.Location = New System.Drawing.Point(123, 328)
        Me.optFlat.Name = "optFlat"
        Me.optFlat.Size = New System.Drawing.Size(37, 21)
        Me.optFlat.TabIndex = 18
        Me.optFlat.Text = "b"
        Me.optFlat.UseVisualStyleBackColor = True
        '
        'picScale
        '
        Me.picScale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picScale.Image = Global.AccordiEScale.My.Resources.Resources.Pentagramma
        Me.picScale.Location = New System.Drawing.Point(282, 220)
        Me.picScale.Name = "picScale"
        Me.picScale.Size = New System.Drawing.Size(631, 100)
        Me.picScale.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScale.TabIndex = 16
        Me.picScale.TabStop = False
        Me.picScale.Visible = False
        '
        'picChord
        '
        Me.picChord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picChord.Image = Global.AccordiEScale.My.Resources.Resources.Pentagramma
        Me.picChord.Location = New System.Drawing.Point(282, 63)
        Me.picChord.Name = "picChord"
        Me.picChord.Size = New System.Drawing.Size(631, 100)
        Me.picChord.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picChord.TabIndex = 15
        Me.picChord.TabStop = False
        Me.picChord.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 358)
        Me.Controls.Add(Me.optFlat)
        Me.Controls.Add(Me.optSharp)
        Me.Controls.Add(Me.picScale)
        Me.Controls.Add(Me.picChord)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lstChordNotes)
        Me.Controls.Add(Me.lstScaleNotes)
        Me.Controls.Add(Me.txtChordStruct)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbChord)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtScaleStruct)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbScale)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstRoot)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Accordi e scale"
        CType(Me.picScale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstRoot As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbScale As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtScaleStruct As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents cmbChord As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtChordStruct As TextBox
    Friend WithEvents lstScaleNotes As ListBox
    Friend WithEvents lstChordNotes As ListBox
    Friend WithEvents Label7 As Label
    Friend WithEvents picChord As PictureBox
    Friend WithEvents picScale As PictureBox
    Friend WithEvents optSharp As RadioButton
    Friend WithEvents optFlat As RadioButton
End Class
