<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CarteRealiste_verso = New System.Windows.Forms.PictureBox()
        Me.CarteInvestigateur_verso = New System.Windows.Forms.PictureBox()
        Me.CarteArtiste_verso = New System.Windows.Forms.PictureBox()
        Me.CarteSocial_verso = New System.Windows.Forms.PictureBox()
        Me.CarteEntreprenant_verso = New System.Windows.Forms.PictureBox()
        Me.CarteConventionnel_verso = New System.Windows.Forms.PictureBox()
        Me.Emplacement_1 = New System.Windows.Forms.TextBox()
        Me.Emplacement_2 = New System.Windows.Forms.TextBox()
        Me.Emplacement_3 = New System.Windows.Forms.TextBox()
        Me.Emplacement_4 = New System.Windows.Forms.TextBox()
        Me.Emplacement_5 = New System.Windows.Forms.TextBox()
        Me.Emplacement_6 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.CarteRealiste_verso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarteInvestigateur_verso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarteArtiste_verso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarteSocial_verso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarteEntreprenant_verso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarteConventionnel_verso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CarteRealiste_verso
        '
        Me.CarteRealiste_verso.Location = New System.Drawing.Point(12, 43)
        Me.CarteRealiste_verso.Name = "CarteRealiste_verso"
        Me.CarteRealiste_verso.Size = New System.Drawing.Size(250, 165)
        Me.CarteRealiste_verso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CarteRealiste_verso.TabIndex = 0
        Me.CarteRealiste_verso.TabStop = False
        '
        'CarteInvestigateur_verso
        '
        Me.CarteInvestigateur_verso.Location = New System.Drawing.Point(62, 170)
        Me.CarteInvestigateur_verso.Name = "CarteInvestigateur_verso"
        Me.CarteInvestigateur_verso.Size = New System.Drawing.Size(250, 165)
        Me.CarteInvestigateur_verso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CarteInvestigateur_verso.TabIndex = 2
        Me.CarteInvestigateur_verso.TabStop = False
        '
        'CarteArtiste_verso
        '
        Me.CarteArtiste_verso.Location = New System.Drawing.Point(128, 197)
        Me.CarteArtiste_verso.Name = "CarteArtiste_verso"
        Me.CarteArtiste_verso.Size = New System.Drawing.Size(250, 165)
        Me.CarteArtiste_verso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CarteArtiste_verso.TabIndex = 3
        Me.CarteArtiste_verso.TabStop = False
        '
        'CarteSocial_verso
        '
        Me.CarteSocial_verso.Location = New System.Drawing.Point(179, 224)
        Me.CarteSocial_verso.Name = "CarteSocial_verso"
        Me.CarteSocial_verso.Size = New System.Drawing.Size(250, 165)
        Me.CarteSocial_verso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CarteSocial_verso.TabIndex = 4
        Me.CarteSocial_verso.TabStop = False
        '
        'CarteEntreprenant_verso
        '
        Me.CarteEntreprenant_verso.Location = New System.Drawing.Point(256, 213)
        Me.CarteEntreprenant_verso.Name = "CarteEntreprenant_verso"
        Me.CarteEntreprenant_verso.Size = New System.Drawing.Size(250, 165)
        Me.CarteEntreprenant_verso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CarteEntreprenant_verso.TabIndex = 5
        Me.CarteEntreprenant_verso.TabStop = False
        '
        'CarteConventionnel_verso
        '
        Me.CarteConventionnel_verso.Location = New System.Drawing.Point(395, 210)
        Me.CarteConventionnel_verso.Name = "CarteConventionnel_verso"
        Me.CarteConventionnel_verso.Size = New System.Drawing.Size(250, 165)
        Me.CarteConventionnel_verso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CarteConventionnel_verso.TabIndex = 6
        Me.CarteConventionnel_verso.TabStop = False
        '
        'Emplacement_1
        '
        Me.Emplacement_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Emplacement_1.Enabled = False
        Me.Emplacement_1.Font = New System.Drawing.Font("Arial Black", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emplacement_1.Location = New System.Drawing.Point(435, 37)
        Me.Emplacement_1.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Emplacement_1.Multiline = True
        Me.Emplacement_1.Name = "Emplacement_1"
        Me.Emplacement_1.Size = New System.Drawing.Size(255, 170)
        Me.Emplacement_1.TabIndex = 7
        Me.Emplacement_1.Tag = ""
        Me.Emplacement_1.Text = "1"
        Me.Emplacement_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Emplacement_2
        '
        Me.Emplacement_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Emplacement_2.Enabled = False
        Me.Emplacement_2.Font = New System.Drawing.Font("Arial Black", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emplacement_2.Location = New System.Drawing.Point(459, 56)
        Me.Emplacement_2.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Emplacement_2.Multiline = True
        Me.Emplacement_2.Name = "Emplacement_2"
        Me.Emplacement_2.Size = New System.Drawing.Size(255, 170)
        Me.Emplacement_2.TabIndex = 8
        Me.Emplacement_2.Text = "2"
        Me.Emplacement_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Emplacement_3
        '
        Me.Emplacement_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Emplacement_3.Enabled = False
        Me.Emplacement_3.Font = New System.Drawing.Font("Arial Black", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emplacement_3.Location = New System.Drawing.Point(359, 108)
        Me.Emplacement_3.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Emplacement_3.Multiline = True
        Me.Emplacement_3.Name = "Emplacement_3"
        Me.Emplacement_3.Size = New System.Drawing.Size(255, 170)
        Me.Emplacement_3.TabIndex = 9
        Me.Emplacement_3.Text = "3"
        Me.Emplacement_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Emplacement_4
        '
        Me.Emplacement_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Emplacement_4.Enabled = False
        Me.Emplacement_4.Font = New System.Drawing.Font("Arial Black", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emplacement_4.Location = New System.Drawing.Point(174, 165)
        Me.Emplacement_4.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Emplacement_4.Multiline = True
        Me.Emplacement_4.Name = "Emplacement_4"
        Me.Emplacement_4.Size = New System.Drawing.Size(255, 170)
        Me.Emplacement_4.TabIndex = 10
        Me.Emplacement_4.Text = "4"
        Me.Emplacement_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Emplacement_5
        '
        Me.Emplacement_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Emplacement_5.Enabled = False
        Me.Emplacement_5.Font = New System.Drawing.Font("Arial Black", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emplacement_5.Location = New System.Drawing.Point(435, 165)
        Me.Emplacement_5.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Emplacement_5.Multiline = True
        Me.Emplacement_5.Name = "Emplacement_5"
        Me.Emplacement_5.Size = New System.Drawing.Size(255, 170)
        Me.Emplacement_5.TabIndex = 11
        Me.Emplacement_5.Text = "5"
        Me.Emplacement_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Emplacement_6
        '
        Me.Emplacement_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Emplacement_6.Enabled = False
        Me.Emplacement_6.Font = New System.Drawing.Font("Arial Black", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emplacement_6.Location = New System.Drawing.Point(696, 165)
        Me.Emplacement_6.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Emplacement_6.Multiline = True
        Me.Emplacement_6.Name = "Emplacement_6"
        Me.Emplacement_6.Size = New System.Drawing.Size(255, 170)
        Me.Emplacement_6.TabIndex = 12
        Me.Emplacement_6.Text = "6"
        Me.Emplacement_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 10)
        Me.Button1.TabIndex = 14
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 387)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CarteRealiste_verso)
        Me.Controls.Add(Me.CarteInvestigateur_verso)
        Me.Controls.Add(Me.CarteArtiste_verso)
        Me.Controls.Add(Me.CarteSocial_verso)
        Me.Controls.Add(Me.CarteEntreprenant_verso)
        Me.Controls.Add(Me.CarteConventionnel_verso)
        Me.Controls.Add(Me.Emplacement_1)
        Me.Controls.Add(Me.Emplacement_2)
        Me.Controls.Add(Me.Emplacement_6)
        Me.Controls.Add(Me.Emplacement_5)
        Me.Controls.Add(Me.Emplacement_4)
        Me.Controls.Add(Me.Emplacement_3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "RIASEC - Tri des cartes"
        CType(Me.CarteRealiste_verso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarteInvestigateur_verso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarteArtiste_verso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarteSocial_verso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarteEntreprenant_verso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarteConventionnel_verso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CarteRealiste_verso As System.Windows.Forms.PictureBox
    Friend WithEvents CarteInvestigateur_verso As System.Windows.Forms.PictureBox
    Friend WithEvents CarteArtiste_verso As System.Windows.Forms.PictureBox
    Friend WithEvents CarteSocial_verso As System.Windows.Forms.PictureBox
    Friend WithEvents CarteEntreprenant_verso As System.Windows.Forms.PictureBox
    Friend WithEvents CarteConventionnel_verso As System.Windows.Forms.PictureBox
    Friend WithEvents Emplacement_1 As System.Windows.Forms.TextBox
    Friend WithEvents Emplacement_2 As System.Windows.Forms.TextBox
    Friend WithEvents Emplacement_3 As System.Windows.Forms.TextBox
    Friend WithEvents Emplacement_4 As System.Windows.Forms.TextBox
    Friend WithEvents Emplacement_5 As System.Windows.Forms.TextBox
    Friend WithEvents Emplacement_6 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
