<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Conversion_CV5
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Conversion_CV5))
        Me.CmdRepOrigine = New System.Windows.Forms.Button()
        Me.CmdRepDestination = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonSTL = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVRML = New System.Windows.Forms.RadioButton()
        Me.RadioButton3DXML = New System.Windows.Forms.RadioButton()
        Me.RadioButtonIGES = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSTEP = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmdExecuter = New System.Windows.Forms.Button()
        Me.CmdQuitter = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LabelNbPart = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdRepOrigine
        '
        Me.CmdRepOrigine.Enabled = False
        Me.CmdRepOrigine.Location = New System.Drawing.Point(70, 46)
        Me.CmdRepOrigine.Name = "CmdRepOrigine"
        Me.CmdRepOrigine.Size = New System.Drawing.Size(140, 23)
        Me.CmdRepOrigine.TabIndex = 0
        Me.CmdRepOrigine.Text = "Repertoire &Origine"
        Me.CmdRepOrigine.UseVisualStyleBackColor = True
        '
        'CmdRepDestination
        '
        Me.CmdRepDestination.Enabled = False
        Me.CmdRepDestination.Location = New System.Drawing.Point(70, 75)
        Me.CmdRepDestination.Name = "CmdRepDestination"
        Me.CmdRepDestination.Size = New System.Drawing.Size(140, 23)
        Me.CmdRepDestination.TabIndex = 1
        Me.CmdRepDestination.Text = "Repertoire &Destination"
        Me.CmdRepDestination.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonSTL)
        Me.GroupBox1.Controls.Add(Me.RadioButtonVRML)
        Me.GroupBox1.Controls.Add(Me.RadioButton3DXML)
        Me.GroupBox1.Controls.Add(Me.RadioButtonIGES)
        Me.GroupBox1.Controls.Add(Me.RadioButtonSTEP)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 171)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(252, 135)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Convertir en ..."
        '
        'RadioButtonSTL
        '
        Me.RadioButtonSTL.AutoSize = True
        Me.RadioButtonSTL.Location = New System.Drawing.Point(16, 111)
        Me.RadioButtonSTL.Name = "RadioButtonSTL"
        Me.RadioButtonSTL.Size = New System.Drawing.Size(45, 17)
        Me.RadioButtonSTL.TabIndex = 4
        Me.RadioButtonSTL.Text = "STL"
        Me.RadioButtonSTL.UseVisualStyleBackColor = True
        '
        'RadioButtonVRML
        '
        Me.RadioButtonVRML.AutoSize = True
        Me.RadioButtonVRML.Location = New System.Drawing.Point(16, 88)
        Me.RadioButtonVRML.Name = "RadioButtonVRML"
        Me.RadioButtonVRML.Size = New System.Drawing.Size(55, 17)
        Me.RadioButtonVRML.TabIndex = 3
        Me.RadioButtonVRML.Text = "VRML"
        Me.RadioButtonVRML.UseVisualStyleBackColor = True
        '
        'RadioButton3DXML
        '
        Me.RadioButton3DXML.AutoSize = True
        Me.RadioButton3DXML.Location = New System.Drawing.Point(16, 65)
        Me.RadioButton3DXML.Name = "RadioButton3DXML"
        Me.RadioButton3DXML.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton3DXML.TabIndex = 2
        Me.RadioButton3DXML.Text = "3DXML"
        Me.RadioButton3DXML.UseVisualStyleBackColor = True
        '
        'RadioButtonIGES
        '
        Me.RadioButtonIGES.AutoSize = True
        Me.RadioButtonIGES.Location = New System.Drawing.Point(16, 42)
        Me.RadioButtonIGES.Name = "RadioButtonIGES"
        Me.RadioButtonIGES.Size = New System.Drawing.Size(45, 17)
        Me.RadioButtonIGES.TabIndex = 1
        Me.RadioButtonIGES.Text = "Iges"
        Me.RadioButtonIGES.UseVisualStyleBackColor = True
        '
        'RadioButtonSTEP
        '
        Me.RadioButtonSTEP.AutoSize = True
        Me.RadioButtonSTEP.Checked = True
        Me.RadioButtonSTEP.Location = New System.Drawing.Point(16, 19)
        Me.RadioButtonSTEP.Name = "RadioButtonSTEP"
        Me.RadioButtonSTEP.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonSTEP.TabIndex = 0
        Me.RadioButtonSTEP.TabStop = True
        Me.RadioButtonSTEP.Text = "Step"
        Me.RadioButtonSTEP.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(25, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Convertions Catpart et Catproduct"
        '
        'CmdExecuter
        '
        Me.CmdExecuter.Enabled = False
        Me.CmdExecuter.Location = New System.Drawing.Point(15, 381)
        Me.CmdExecuter.Name = "CmdExecuter"
        Me.CmdExecuter.Size = New System.Drawing.Size(75, 23)
        Me.CmdExecuter.TabIndex = 4
        Me.CmdExecuter.Text = "&Executer"
        Me.CmdExecuter.UseVisualStyleBackColor = True
        '
        'CmdQuitter
        '
        Me.CmdQuitter.Location = New System.Drawing.Point(192, 381)
        Me.CmdQuitter.Name = "CmdQuitter"
        Me.CmdQuitter.Size = New System.Drawing.Size(75, 23)
        Me.CmdQuitter.TabIndex = 5
        Me.CmdQuitter.Text = "&Quitter"
        Me.CmdQuitter.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(15, 332)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(249, 23)
        Me.ProgressBar1.TabIndex = 6
        '
        'LabelNbPart
        '
        Me.LabelNbPart.AutoSize = True
        Me.LabelNbPart.Location = New System.Drawing.Point(55, 26)
        Me.LabelNbPart.Name = "LabelNbPart"
        Me.LabelNbPart.Size = New System.Drawing.Size(16, 13)
        Me.LabelNbPart.TabIndex = 7
        Me.LabelNbPart.Text = "..."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelNbPart)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 115)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(251, 56)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nombre de doc à convertir"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(12, 418)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(254, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 477)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(225, 24)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Atelier-Exemple.example ne peut être tenu responsable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d'une éventuelle " & _
            "perte de données."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 465)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(278, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Application gratuite à utiliser telle quelle en connaissance de cause."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Conversion_CV5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(291, 510)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CmdQuitter)
        Me.Controls.Add(Me.CmdExecuter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CmdRepDestination)
        Me.Controls.Add(Me.CmdRepOrigine)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Conversion_CV5"
        Me.Text = "Outil Conversion CV5"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdRepOrigine As System.Windows.Forms.Button
    Friend WithEvents CmdRepDestination As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonSTEP As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonIGES As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3DXML As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVRML As System.Windows.Forms.RadioButton
    Friend WithEvents CmdExecuter As System.Windows.Forms.Button
    Friend WithEvents CmdQuitter As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents RadioButtonSTL As System.Windows.Forms.RadioButton
    Friend WithEvents LabelNbPart As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
