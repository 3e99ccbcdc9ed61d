<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class atelier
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(atelier))
        Me.ListErreurs = New System.Windows.Forms.ListBox
        Me.ContextMenuListeErreurs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Masquer = New System.Windows.Forms.ToolStripMenuItem
        Me.Reporter = New System.Windows.Forms.ToolStripMenuItem
        Me.operation = New System.Windows.Forms.Label
        Me.ListTemp = New System.Windows.Forms.ListBox
        Me.CheminProjet = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.photoCount = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.NomPage = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.arretUrgence = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.quitter = New System.Windows.Forms.Button
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.newProject = New System.Windows.Forms.Button
        Me.makePage = New System.Windows.Forms.Button
        Me.getPreferences = New System.Windows.Forms.Button
        Me.Dir2 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.userFolder = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.prefix = New System.Windows.Forms.Label
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.changerNom = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.fileCount = New System.Windows.Forms.Label
        Me.repCount = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ListFichiers = New System.Windows.Forms.ListBox
        Me.ListScript = New System.Windows.Forms.ListBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.EN = New System.Windows.Forms.RadioButton
        Me.FR = New System.Windows.Forms.RadioButton
        Me.displayErrors = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ContextMenuListeErreurs.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListErreurs
        '
        Me.ListErreurs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ListErreurs.ContextMenuStrip = Me.ContextMenuListeErreurs
        Me.ListErreurs.FormattingEnabled = True
        Me.ListErreurs.Location = New System.Drawing.Point(176, 221)
        Me.ListErreurs.Name = "ListErreurs"
        Me.ListErreurs.Size = New System.Drawing.Size(476, 134)
        Me.ListErreurs.TabIndex = 37
        Me.ListErreurs.Visible = False
        '
        'ContextMenuListeErreurs
        '
        Me.ContextMenuListeErreurs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Masquer, Me.Reporter})
        Me.ContextMenuListeErreurs.Name = "ContextMenuListeErreurs"
        Me.ContextMenuListeErreurs.Size = New System.Drawing.Size(218, 48)
        '
        'Masquer
        '
        Me.Masquer.Name = "Masquer"
        Me.Masquer.Size = New System.Drawing.Size(217, 22)
        Me.Masquer.Text = "Masquer la liste"
        '
        'Reporter
        '
        Me.Reporter.Name = "Reporter"
        Me.Reporter.Size = New System.Drawing.Size(217, 22)
        Me.Reporter.Text = "Reporter dans un un fichier"
        '
        'operation
        '
        Me.operation.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.operation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.operation.Location = New System.Drawing.Point(676, 119)
        Me.operation.Name = "operation"
        Me.operation.Size = New System.Drawing.Size(270, 15)
        Me.operation.TabIndex = 36
        '
        'ListTemp
        '
        Me.ListTemp.FormattingEnabled = True
        Me.ListTemp.HorizontalScrollbar = True
        Me.ListTemp.Location = New System.Drawing.Point(569, 438)
        Me.ListTemp.Name = "ListTemp"
        Me.ListTemp.Size = New System.Drawing.Size(403, 212)
        Me.ListTemp.TabIndex = 35
        '
        'CheminProjet
        '
        Me.CheminProjet.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CheminProjet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CheminProjet.Location = New System.Drawing.Point(100, 148)
        Me.CheminProjet.Name = "CheminProjet"
        Me.CheminProjet.Size = New System.Drawing.Size(318, 15)
        Me.CheminProjet.TabIndex = 34
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Page name:"
        '
        'photoCount
        '
        Me.photoCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.photoCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.photoCount.Location = New System.Drawing.Point(886, 393)
        Me.photoCount.Name = "photoCount"
        Me.photoCount.Size = New System.Drawing.Size(60, 15)
        Me.photoCount.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(781, 396)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "File count:"
        '
        'NomPage
        '
        Me.NomPage.BackColor = System.Drawing.SystemColors.ControlLight
        Me.NomPage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NomPage.Location = New System.Drawing.Point(100, 119)
        Me.NomPage.Name = "NomPage"
        Me.NomPage.Size = New System.Drawing.Size(318, 15)
        Me.NomPage.TabIndex = 29
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Root folder:"
        '
        'arretUrgence
        '
        Me.arretUrgence.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.arretUrgence.Location = New System.Drawing.Point(824, 143)
        Me.arretUrgence.Name = "arretUrgence"
        Me.arretUrgence.Size = New System.Drawing.Size(122, 23)
        Me.arretUrgence.TabIndex = 27
        Me.arretUrgence.Text = "Emergency shutdown"
        Me.arretUrgence.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.quitter)
        Me.GroupBox2.Controls.Add(Me.ProgressBar)
        Me.GroupBox2.Controls.Add(Me.newProject)
        Me.GroupBox2.Controls.Add(Me.makePage)
        Me.GroupBox2.Controls.Add(Me.getPreferences)
        Me.GroupBox2.Location = New System.Drawing.Point(658, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(309, 100)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Commands "
        '
        'quitter
        '
        Me.quitter.Location = New System.Drawing.Point(166, 48)
        Me.quitter.Name = "quitter"
        Me.quitter.Size = New System.Drawing.Size(122, 23)
        Me.quitter.TabIndex = 3
        Me.quitter.Text = "Exit"
        Me.quitter.UseVisualStyleBackColor = True
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(18, 78)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(270, 14)
        Me.ProgressBar.TabIndex = 19
        '
        'newProject
        '
        Me.newProject.Location = New System.Drawing.Point(18, 19)
        Me.newProject.Name = "newProject"
        Me.newProject.Size = New System.Drawing.Size(142, 23)
        Me.newProject.TabIndex = 2
        Me.newProject.Text = "New project"
        Me.newProject.UseVisualStyleBackColor = True
        '
        'makePage
        '
        Me.makePage.Enabled = False
        Me.makePage.Location = New System.Drawing.Point(18, 48)
        Me.makePage.Name = "makePage"
        Me.makePage.Size = New System.Drawing.Size(142, 23)
        Me.makePage.TabIndex = 1
        Me.makePage.Text = "Make page"
        Me.makePage.UseVisualStyleBackColor = True
        '
        'getPreferences
        '
        Me.getPreferences.Enabled = False
        Me.getPreferences.Location = New System.Drawing.Point(166, 19)
        Me.getPreferences.Name = "getPreferences"
        Me.getPreferences.Size = New System.Drawing.Size(122, 23)
        Me.getPreferences.TabIndex = 0
        Me.getPreferences.Text = "Preferences"
        Me.getPreferences.UseVisualStyleBackColor = True
        '
        'Dir2
        '
        Me.Dir2.FormattingEnabled = True
        Me.Dir2.HorizontalScrollbar = True
        Me.Dir2.IntegralHeight = False
        Me.Dir2.Location = New System.Drawing.Point(137, 425)
        Me.Dir2.Name = "Dir2"
        Me.Dir2.Size = New System.Drawing.Size(179, 106)
        Me.Dir2.TabIndex = 40
        Me.Dir2.Visible = False
        '
        'File1
        '
        Me.File1.FormattingEnabled = True
        Me.File1.HorizontalScrollbar = True
        Me.File1.Location = New System.Drawing.Point(335, 396)
        Me.File1.Name = "File1"
        Me.File1.Pattern = "*.*"
        Me.File1.Size = New System.Drawing.Size(177, 225)
        Me.File1.TabIndex = 41
        Me.File1.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.userFolder)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.prefix)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(547, 71)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Miniatures localization: "
        '
        'userFolder
        '
        Me.userFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.userFolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.userFolder.Location = New System.Drawing.Point(320, 25)
        Me.userFolder.Name = "userFolder"
        Me.userFolder.Size = New System.Drawing.Size(218, 15)
        Me.userFolder.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(365, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Prefix"
        '
        'prefix
        '
        Me.prefix.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.prefix.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prefix.Location = New System.Drawing.Point(404, 48)
        Me.prefix.Name = "prefix"
        Me.prefix.Size = New System.Drawing.Size(134, 15)
        Me.prefix.TabIndex = 22
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(180, 47)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(170, 17)
        Me.RadioButton4.TabIndex = 21
        Me.RadioButton4.Text = "Miniatures into the photo folder"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(180, 24)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(93, 17)
        Me.RadioButton3.TabIndex = 20
        Me.RadioButton3.Text = "Select a folder"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 47)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton2.TabIndex = 19
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "One folder for all"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 24)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(121, 17)
        Me.RadioButton1.TabIndex = 18
        Me.RadioButton1.Text = "One folder per folder"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'changerNom
        '
        Me.changerNom.Enabled = False
        Me.changerNom.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changerNom.ForeColor = System.Drawing.Color.RoyalBlue
        Me.changerNom.Location = New System.Drawing.Point(432, 119)
        Me.changerNom.Name = "changerNom"
        Me.changerNom.Size = New System.Drawing.Size(128, 20)
        Me.changerNom.TabIndex = 43
        Me.changerNom.Text = "Change the name"
        Me.changerNom.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(781, 415)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Miniature count:"
        '
        'fileCount
        '
        Me.fileCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.fileCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fileCount.Location = New System.Drawing.Point(886, 415)
        Me.fileCount.Name = "fileCount"
        Me.fileCount.Size = New System.Drawing.Size(60, 15)
        Me.fileCount.TabIndex = 45
        '
        'repCount
        '
        Me.repCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.repCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.repCount.Location = New System.Drawing.Point(667, 415)
        Me.repCount.Name = "repCount"
        Me.repCount.Size = New System.Drawing.Size(50, 15)
        Me.repCount.TabIndex = 46
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(566, 415)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Folder count:"
        '
        'ListFichiers
        '
        Me.ListFichiers.FormattingEnabled = True
        Me.ListFichiers.HorizontalScrollbar = True
        Me.ListFichiers.Location = New System.Drawing.Point(569, 176)
        Me.ListFichiers.Name = "ListFichiers"
        Me.ListFichiers.Size = New System.Drawing.Size(397, 212)
        Me.ListFichiers.TabIndex = 48
        '
        'ListScript
        '
        Me.ListScript.FormattingEnabled = True
        Me.ListScript.HorizontalScrollbar = True
        Me.ListScript.Location = New System.Drawing.Point(10, 176)
        Me.ListScript.Name = "ListScript"
        Me.ListScript.Size = New System.Drawing.Size(549, 472)
        Me.ListScript.TabIndex = 49
        '
        'OpenFileDialog1
        '
        '
        'EN
        '
        Me.EN.AutoSize = True
        Me.EN.Location = New System.Drawing.Point(112, 90)
        Me.EN.Name = "EN"
        Me.EN.Size = New System.Drawing.Size(59, 17)
        Me.EN.TabIndex = 51
        Me.EN.TabStop = True
        Me.EN.Text = "English"
        Me.EN.UseVisualStyleBackColor = True
        '
        'FR
        '
        Me.FR.AutoSize = True
        Me.FR.Location = New System.Drawing.Point(27, 90)
        Me.FR.Name = "FR"
        Me.FR.Size = New System.Drawing.Size(65, 17)
        Me.FR.TabIndex = 50
        Me.FR.TabStop = True
        Me.FR.Text = "Français"
        Me.FR.UseVisualStyleBackColor = True
        '
        'displayErrors
        '
        Me.displayErrors.ForeColor = System.Drawing.Color.Maroon
        Me.displayErrors.Location = New System.Drawing.Point(676, 143)
        Me.displayErrors.Name = "displayErrors"
        Me.displayErrors.Size = New System.Drawing.Size(142, 23)
        Me.displayErrors.TabIndex = 52
        Me.displayErrors.Text = "Error list"
        Me.displayErrors.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(734, 176)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(212, 212)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'atelier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.displayErrors)
        Me.Controls.Add(Me.EN)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.FR)
        Me.Controls.Add(Me.ListErreurs)
        Me.Controls.Add(Me.ListFichiers)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.repCount)
        Me.Controls.Add(Me.fileCount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.changerNom)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.File1)
        Me.Controls.Add(Me.Dir2)
        Me.Controls.Add(Me.operation)
        Me.Controls.Add(Me.ListTemp)
        Me.Controls.Add(Me.CheminProjet)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.photoCount)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.NomPage)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.arretUrgence)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ListScript)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "atelier"
        Me.Text = "HTML Thumb Page Maker"
        Me.ContextMenuListeErreurs.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListErreurs As System.Windows.Forms.ListBox
    Friend WithEvents operation As System.Windows.Forms.Label
    Friend WithEvents ListTemp As System.Windows.Forms.ListBox
    Friend WithEvents CheminProjet As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents photoCount As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NomPage As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents arretUrgence As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents quitter As System.Windows.Forms.Button
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents newProject As System.Windows.Forms.Button
    Friend WithEvents makePage As System.Windows.Forms.Button
    Friend WithEvents getPreferences As System.Windows.Forms.Button
    Friend WithEvents Dir2 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Friend WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents userFolder As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents prefix As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents changerNom As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fileCount As System.Windows.Forms.Label
    Friend WithEvents repCount As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListFichiers As System.Windows.Forms.ListBox
    Friend WithEvents ListScript As System.Windows.Forms.ListBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents EN As System.Windows.Forms.RadioButton
    Friend WithEvents FR As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuListeErreurs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Masquer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Reporter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents displayErrors As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
