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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DateOriginaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnnéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.JanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JanvierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LundiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteWEBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposDePhotoSorterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(177, 35)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(324, 20)
        Me.TextBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Répertoire Source"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(507, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 21)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(177, 61)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(324, 20)
        Me.TextBox2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Répertoire de destination"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(507, 60)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 21)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(514, 98)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Format"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(9, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(499, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Example"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(479, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 20)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = ">>"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(9, 19)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(464, 20)
        Me.TextBox3.TabIndex = 5
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateOriginaleToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(175, 26)
        '
        'DateOriginaleToolStripMenuItem
        '
        Me.DateOriginaleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnnéeToolStripMenuItem, Me.MoisToolStripMenuItem, Me.JourToolStripMenuItem, Me.HeureToolStripMenuItem, Me.MinuteToolStripMenuItem, Me.SecondeToolStripMenuItem})
        Me.DateOriginaleToolStripMenuItem.Name = "DateOriginaleToolStripMenuItem"
        Me.DateOriginaleToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.DateOriginaleToolStripMenuItem.Text = "EXIF Date Originale"
        '
        'AnnéeToolStripMenuItem
        '
        Me.AnnéeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YYToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.AnnéeToolStripMenuItem.Name = "AnnéeToolStripMenuItem"
        Me.AnnéeToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.AnnéeToolStripMenuItem.Text = "Année"
        '
        'YYToolStripMenuItem
        '
        Me.YYToolStripMenuItem.Name = "YYToolStripMenuItem"
        Me.YYToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.YYToolStripMenuItem.Tag = "<YY>"
        Me.YYToolStripMenuItem.Text = "99"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripMenuItem2.Tag = "<YYYY>"
        Me.ToolStripMenuItem2.Text = "1999"
        '
        'MoisToolStripMenuItem
        '
        Me.MoisToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.JanToolStripMenuItem, Me.JanvierToolStripMenuItem})
        Me.MoisToolStripMenuItem.Name = "MoisToolStripMenuItem"
        Me.MoisToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.MoisToolStripMenuItem.Text = "Mois"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(110, 22)
        Me.ToolStripMenuItem3.Tag = "<M>"
        Me.ToolStripMenuItem3.Text = "1"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(110, 22)
        Me.ToolStripMenuItem4.Tag = "<MM>"
        Me.ToolStripMenuItem4.Text = "01"
        '
        'JanToolStripMenuItem
        '
        Me.JanToolStripMenuItem.Name = "JanToolStripMenuItem"
        Me.JanToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.JanToolStripMenuItem.Tag = "<MMM>"
        Me.JanToolStripMenuItem.Text = "Jan"
        '
        'JanvierToolStripMenuItem
        '
        Me.JanvierToolStripMenuItem.Name = "JanvierToolStripMenuItem"
        Me.JanvierToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.JanvierToolStripMenuItem.Tag = "<MMMM>"
        Me.JanvierToolStripMenuItem.Text = "Janvier"
        '
        'JourToolStripMenuItem
        '
        Me.JourToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.LunToolStripMenuItem, Me.LundiToolStripMenuItem})
        Me.JourToolStripMenuItem.Name = "JourToolStripMenuItem"
        Me.JourToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.JourToolStripMenuItem.Text = "Jour"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem5.Tag = "<D>"
        Me.ToolStripMenuItem5.Text = "1"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem6.Tag = "<DD>"
        Me.ToolStripMenuItem6.Text = "01"
        '
        'LunToolStripMenuItem
        '
        Me.LunToolStripMenuItem.Name = "LunToolStripMenuItem"
        Me.LunToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.LunToolStripMenuItem.Tag = "<DDD>"
        Me.LunToolStripMenuItem.Text = "Lun"
        '
        'LundiToolStripMenuItem
        '
        Me.LundiToolStripMenuItem.Name = "LundiToolStripMenuItem"
        Me.LundiToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.LundiToolStripMenuItem.Tag = "<DDDD>"
        Me.LundiToolStripMenuItem.Text = "Lundi"
        '
        'HeureToolStripMenuItem
        '
        Me.HeureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem8})
        Me.HeureToolStripMenuItem.Name = "HeureToolStripMenuItem"
        Me.HeureToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.HeureToolStripMenuItem.Text = "Heure"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(147, 22)
        Me.ToolStripMenuItem7.Tag = "<h>"
        Me.ToolStripMenuItem7.Text = "1 (24 heures)"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(147, 22)
        Me.ToolStripMenuItem8.Tag = "<hh>"
        Me.ToolStripMenuItem8.Text = "01 (24 heures)"
        '
        'MinuteToolStripMenuItem
        '
        Me.MinuteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItem10})
        Me.MinuteToolStripMenuItem.Name = "MinuteToolStripMenuItem"
        Me.MinuteToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.MinuteToolStripMenuItem.Text = "Minute"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripMenuItem9.Tag = "<m>"
        Me.ToolStripMenuItem9.Text = "1"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripMenuItem10.Tag = "<mm>"
        Me.ToolStripMenuItem10.Text = "01"
        '
        'SecondeToolStripMenuItem
        '
        Me.SecondeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripMenuItem12})
        Me.SecondeToolStripMenuItem.Name = "SecondeToolStripMenuItem"
        Me.SecondeToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.SecondeToolStripMenuItem.Text = "Seconde"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripMenuItem11.Tag = "<s>"
        Me.ToolStripMenuItem11.Text = "1"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripMenuItem12.Tag = "<ss>"
        Me.ToolStripMenuItem12.Text = "01"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(15, 191)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(279, 17)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "Remplacer la date du fichier par la date originale EXIF"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(269, 224)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(127, 41)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Démarrer"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(402, 224)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(127, 41)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Quitter"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.ToolStripDropDownButton1, Me.ToolStripMenuItem1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(537, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(54, 25)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.QuitterToolStripMenuItem.Tag = ""
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SiteWEBToolStripMenuItem, Me.AProposDePhotoSorterToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 25)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'SiteWEBToolStripMenuItem
        '
        Me.SiteWEBToolStripMenuItem.Name = "SiteWEBToolStripMenuItem"
        Me.SiteWEBToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.SiteWEBToolStripMenuItem.Text = "Site WEB"
        '
        'AProposDePhotoSorterToolStripMenuItem
        '
        Me.AProposDePhotoSorterToolStripMenuItem.Name = "AProposDePhotoSorterToolStripMenuItem"
        Me.AProposDePhotoSorterToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.AProposDePhotoSorterToolStripMenuItem.Text = "A propos d'EXIF Sorter"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.ShowDropDownArrow = False
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripDropDownButton1.Text = "Langue"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 277)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Torbevik EXIF Sorter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DateOriginaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnnéeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JanvierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LundiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposDePhotoSorterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SiteWEBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton

End Class
