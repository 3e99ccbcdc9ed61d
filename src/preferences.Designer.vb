<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class preferences
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(preferences))
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.CheckRien = New System.Windows.Forms.RadioButton
        Me.CheckNomFichier = New System.Windows.Forms.RadioButton
        Me.ChecktextePhoto = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.LienSuite = New System.Windows.Forms.TextBox
        Me.LienRetour = New System.Windows.Forms.TextBox
        Me.LienIndex = New System.Windows.Forms.TextBox
        Me._ChercheLien_2 = New System.Windows.Forms.Button
        Me._ChercheLien_1 = New System.Windows.Forms.Button
        Me._ChercheLien_0 = New System.Windows.Forms.Button
        Me.TextTitre = New System.Windows.Forms.TextBox
        Me.CheckSuite = New System.Windows.Forms.CheckBox
        Me.CheckIndex = New System.Windows.Forms.CheckBox
        Me.CheckRetour = New System.Windows.Forms.CheckBox
        Me.CheckTitre = New System.Windows.Forms.CheckBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cell_spacing = New System.Windows.Forms.TextBox
        Me.cell_padding = New System.Windows.Forms.TextBox
        Me.BorderSize = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cellspacing = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.setGris = New System.Windows.Forms.Label
        Me.setBleu = New System.Windows.Forms.Label
        Me.setOr = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Background = New System.Windows.Forms.Label
        Me.Texte = New System.Windows.Forms.Label
        Me.Lien = New System.Windows.Forms.Label
        Me.LienVisité = New System.Windows.Forms.Label
        Me.NomFichier = New System.Windows.Forms.TextBox
        Me.SaisieNom = New System.Windows.Forms.TextBox
        Me.CancelButton_Renamed = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.V_align = New System.Windows.Forms.ComboBox
        Me.H_align = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.poidsMax = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.SpaceWidth = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SetBronze = New System.Windows.Forms.Label
        Me.SetUser = New System.Windows.Forms.Label
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkRed
        Me.Label22.Location = New System.Drawing.Point(8, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(182, 13)
        Me.Label22.TabIndex = 77
        Me.Label22.Text = "Poids max des miniatures par page  : "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(285, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(45, 17)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Fichier :"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.CheckRien)
        Me.Frame3.Controls.Add(Me.CheckNomFichier)
        Me.Frame3.Controls.Add(Me.ChecktextePhoto)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(480, 253)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(209, 103)
        Me.Frame3.TabIndex = 75
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Pour les photos "
        '
        'CheckRien
        '
        Me.CheckRien.AutoSize = True
        Me.CheckRien.BackColor = System.Drawing.SystemColors.Control
        Me.CheckRien.Checked = True
        Me.CheckRien.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckRien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckRien.Location = New System.Drawing.Point(8, 70)
        Me.CheckRien.Name = "CheckRien"
        Me.CheckRien.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckRien.Size = New System.Drawing.Size(101, 17)
        Me.CheckRien.TabIndex = 72
        Me.CheckRien.TabStop = True
        Me.CheckRien.Text = "Ne rien associer"
        Me.CheckRien.UseVisualStyleBackColor = False
        '
        'CheckNomFichier
        '
        Me.CheckNomFichier.AutoSize = True
        Me.CheckNomFichier.BackColor = System.Drawing.SystemColors.Control
        Me.CheckNomFichier.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckNomFichier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckNomFichier.Location = New System.Drawing.Point(8, 48)
        Me.CheckNomFichier.Name = "CheckNomFichier"
        Me.CheckNomFichier.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckNomFichier.Size = New System.Drawing.Size(195, 17)
        Me.CheckNomFichier.TabIndex = 66
        Me.CheckNomFichier.Text = "Associer le nom de fichier à la photo"
        Me.CheckNomFichier.UseVisualStyleBackColor = False
        '
        'ChecktextePhoto
        '
        Me.ChecktextePhoto.BackColor = System.Drawing.SystemColors.Control
        Me.ChecktextePhoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChecktextePhoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChecktextePhoto.Location = New System.Drawing.Point(8, 26)
        Me.ChecktextePhoto.Name = "ChecktextePhoto"
        Me.ChecktextePhoto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChecktextePhoto.Size = New System.Drawing.Size(161, 17)
        Me.ChecktextePhoto.TabIndex = 65
        Me.ChecktextePhoto.Text = "Ajouter un texte à la photo"
        Me.ChecktextePhoto.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.LienSuite)
        Me.Frame2.Controls.Add(Me.LienRetour)
        Me.Frame2.Controls.Add(Me.LienIndex)
        Me.Frame2.Controls.Add(Me._ChercheLien_2)
        Me.Frame2.Controls.Add(Me._ChercheLien_1)
        Me.Frame2.Controls.Add(Me._ChercheLien_0)
        Me.Frame2.Controls.Add(Me.TextTitre)
        Me.Frame2.Controls.Add(Me.CheckSuite)
        Me.Frame2.Controls.Add(Me.CheckIndex)
        Me.Frame2.Controls.Add(Me.CheckRetour)
        Me.Frame2.Controls.Add(Me.CheckTitre)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(9, 253)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(465, 134)
        Me.Frame2.TabIndex = 74
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Définir le titre et les liens "
        '
        'LienSuite
        '
        Me.LienSuite.AcceptsReturn = True
        Me.LienSuite.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LienSuite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LienSuite.Enabled = False
        Me.LienSuite.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LienSuite.Location = New System.Drawing.Point(182, 105)
        Me.LienSuite.MaxLength = 0
        Me.LienSuite.Name = "LienSuite"
        Me.LienSuite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LienSuite.Size = New System.Drawing.Size(273, 20)
        Me.LienSuite.TabIndex = 59
        '
        'LienRetour
        '
        Me.LienRetour.AcceptsReturn = True
        Me.LienRetour.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LienRetour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LienRetour.Enabled = False
        Me.LienRetour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LienRetour.Location = New System.Drawing.Point(182, 80)
        Me.LienRetour.MaxLength = 0
        Me.LienRetour.Name = "LienRetour"
        Me.LienRetour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LienRetour.Size = New System.Drawing.Size(273, 20)
        Me.LienRetour.TabIndex = 58
        '
        'LienIndex
        '
        Me.LienIndex.AcceptsReturn = True
        Me.LienIndex.BackColor = System.Drawing.SystemColors.Window
        Me.LienIndex.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LienIndex.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LienIndex.Location = New System.Drawing.Point(182, 54)
        Me.LienIndex.MaxLength = 0
        Me.LienIndex.Name = "LienIndex"
        Me.LienIndex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LienIndex.Size = New System.Drawing.Size(273, 20)
        Me.LienIndex.TabIndex = 57
        '
        '_ChercheLien_2
        '
        Me._ChercheLien_2.BackColor = System.Drawing.SystemColors.Control
        Me._ChercheLien_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._ChercheLien_2.Enabled = False
        Me._ChercheLien_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ChercheLien_2.Location = New System.Drawing.Point(150, 105)
        Me._ChercheLien_2.Name = "_ChercheLien_2"
        Me._ChercheLien_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ChercheLien_2.Size = New System.Drawing.Size(25, 20)
        Me._ChercheLien_2.TabIndex = 46
        Me._ChercheLien_2.Text = "?"
        Me._ChercheLien_2.UseVisualStyleBackColor = False
        '
        '_ChercheLien_1
        '
        Me._ChercheLien_1.BackColor = System.Drawing.SystemColors.Control
        Me._ChercheLien_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._ChercheLien_1.Enabled = False
        Me._ChercheLien_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ChercheLien_1.Location = New System.Drawing.Point(150, 80)
        Me._ChercheLien_1.Name = "_ChercheLien_1"
        Me._ChercheLien_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ChercheLien_1.Size = New System.Drawing.Size(25, 20)
        Me._ChercheLien_1.TabIndex = 45
        Me._ChercheLien_1.Text = "?"
        Me._ChercheLien_1.UseVisualStyleBackColor = False
        '
        '_ChercheLien_0
        '
        Me._ChercheLien_0.BackColor = System.Drawing.SystemColors.Control
        Me._ChercheLien_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._ChercheLien_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ChercheLien_0.Location = New System.Drawing.Point(150, 54)
        Me._ChercheLien_0.Name = "_ChercheLien_0"
        Me._ChercheLien_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ChercheLien_0.Size = New System.Drawing.Size(25, 20)
        Me._ChercheLien_0.TabIndex = 44
        Me._ChercheLien_0.Text = "?"
        Me._ChercheLien_0.UseVisualStyleBackColor = False
        '
        'TextTitre
        '
        Me.TextTitre.AcceptsReturn = True
        Me.TextTitre.BackColor = System.Drawing.SystemColors.Window
        Me.TextTitre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextTitre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextTitre.Location = New System.Drawing.Point(150, 28)
        Me.TextTitre.MaxLength = 0
        Me.TextTitre.Name = "TextTitre"
        Me.TextTitre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextTitre.Size = New System.Drawing.Size(305, 20)
        Me.TextTitre.TabIndex = 43
        Me.TextTitre.Text = "nouvellePage"
        '
        'CheckSuite
        '
        Me.CheckSuite.BackColor = System.Drawing.SystemColors.Control
        Me.CheckSuite.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckSuite.Enabled = False
        Me.CheckSuite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckSuite.Location = New System.Drawing.Point(8, 105)
        Me.CheckSuite.Name = "CheckSuite"
        Me.CheckSuite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckSuite.Size = New System.Drawing.Size(129, 17)
        Me.CheckSuite.TabIndex = 41
        Me.CheckSuite.Text = "Ajouter un lien Suite"
        Me.CheckSuite.UseVisualStyleBackColor = False
        '
        'CheckIndex
        '
        Me.CheckIndex.BackColor = System.Drawing.SystemColors.Control
        Me.CheckIndex.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckIndex.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckIndex.Location = New System.Drawing.Point(8, 54)
        Me.CheckIndex.Name = "CheckIndex"
        Me.CheckIndex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckIndex.Size = New System.Drawing.Size(145, 17)
        Me.CheckIndex.TabIndex = 40
        Me.CheckIndex.Text = "Ajouter un lien à l'Index"
        Me.CheckIndex.UseVisualStyleBackColor = False
        '
        'CheckRetour
        '
        Me.CheckRetour.BackColor = System.Drawing.SystemColors.Control
        Me.CheckRetour.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckRetour.Enabled = False
        Me.CheckRetour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckRetour.Location = New System.Drawing.Point(8, 80)
        Me.CheckRetour.Name = "CheckRetour"
        Me.CheckRetour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckRetour.Size = New System.Drawing.Size(137, 17)
        Me.CheckRetour.TabIndex = 39
        Me.CheckRetour.Text = "Ajouter un lien Retour"
        Me.CheckRetour.UseVisualStyleBackColor = False
        '
        'CheckTitre
        '
        Me.CheckTitre.BackColor = System.Drawing.SystemColors.Control
        Me.CheckTitre.Checked = True
        Me.CheckTitre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckTitre.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckTitre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckTitre.Location = New System.Drawing.Point(8, 28)
        Me.CheckTitre.Name = "CheckTitre"
        Me.CheckTitre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckTitre.Size = New System.Drawing.Size(113, 17)
        Me.CheckTitre.TabIndex = 38
        Me.CheckTitre.Text = "Ajouter un titre"
        Me.CheckTitre.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.GroupBox3)
        Me.Frame1.Controls.Add(Me.GroupBox1)
        Me.Frame1.Controls.Add(Me.GroupBox2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 72)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(666, 168)
        Me.Frame1.TabIndex = 73
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Définir l'aspect "
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cell_spacing)
        Me.GroupBox3.Controls.Add(Me.cell_padding)
        Me.GroupBox3.Controls.Add(Me.BorderSize)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.cellspacing)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(439, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(209, 129)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Bordures "
        '
        'cell_spacing
        '
        Me.cell_spacing.AcceptsReturn = True
        Me.cell_spacing.BackColor = System.Drawing.SystemColors.Window
        Me.cell_spacing.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cell_spacing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cell_spacing.Location = New System.Drawing.Point(139, 76)
        Me.cell_spacing.MaxLength = 0
        Me.cell_spacing.Name = "cell_spacing"
        Me.cell_spacing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cell_spacing.Size = New System.Drawing.Size(33, 20)
        Me.cell_spacing.TabIndex = 104
        Me.cell_spacing.Text = "1"
        Me.cell_spacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cell_padding
        '
        Me.cell_padding.AcceptsReturn = True
        Me.cell_padding.BackColor = System.Drawing.SystemColors.Window
        Me.cell_padding.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cell_padding.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cell_padding.Location = New System.Drawing.Point(139, 52)
        Me.cell_padding.MaxLength = 0
        Me.cell_padding.Name = "cell_padding"
        Me.cell_padding.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cell_padding.Size = New System.Drawing.Size(33, 20)
        Me.cell_padding.TabIndex = 100
        Me.cell_padding.Text = "2"
        Me.cell_padding.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BorderSize
        '
        Me.BorderSize.AcceptsReturn = True
        Me.BorderSize.BackColor = System.Drawing.SystemColors.Window
        Me.BorderSize.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BorderSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BorderSize.Location = New System.Drawing.Point(139, 30)
        Me.BorderSize.MaxLength = 0
        Me.BorderSize.Name = "BorderSize"
        Me.BorderSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BorderSize.Size = New System.Drawing.Size(33, 20)
        Me.BorderSize.TabIndex = 98
        Me.BorderSize.Text = "2"
        Me.BorderSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(178, 78)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(21, 17)
        Me.Label19.TabIndex = 105
        Me.Label19.Text = "px"
        '
        'cellspacing
        '
        Me.cellspacing.BackColor = System.Drawing.SystemColors.Control
        Me.cellspacing.Cursor = System.Windows.Forms.Cursors.Default
        Me.cellspacing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellspacing.Location = New System.Drawing.Point(6, 79)
        Me.cellspacing.Name = "cellspacing"
        Me.cellspacing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cellspacing.Size = New System.Drawing.Size(130, 18)
        Me.cellspacing.TabIndex = 103
        Me.cellspacing.Text = "Distance entre cellules :"
        Me.cellspacing.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(178, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(21, 17)
        Me.Label17.TabIndex = 102
        Me.Label17.Text = "px"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(178, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(25, 18)
        Me.Label16.TabIndex = 101
        Me.Label16.Text = "px"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(121, 20)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "Distance aux bords :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(9, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(124, 18)
        Me.Label14.TabIndex = 97
        Me.Label14.Text = "Epaisseur bordure :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SetUser)
        Me.GroupBox1.Controls.Add(Me.SetBronze)
        Me.GroupBox1.Controls.Add(Me.setGris)
        Me.GroupBox1.Controls.Add(Me.setBleu)
        Me.GroupBox1.Controls.Add(Me.setOr)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Background)
        Me.GroupBox1.Controls.Add(Me.Texte)
        Me.GroupBox1.Controls.Add(Me.Lien)
        Me.GroupBox1.Controls.Add(Me.LienVisité)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 129)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Les couleurs "
        '
        'setGris
        '
        Me.setGris.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.setGris.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.setGris.Cursor = System.Windows.Forms.Cursors.Hand
        Me.setGris.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.setGris.Location = New System.Drawing.Point(107, 32)
        Me.setGris.Name = "setGris"
        Me.setGris.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.setGris.Size = New System.Drawing.Size(70, 17)
        Me.setGris.TabIndex = 120
        Me.setGris.Text = "Set Gris"
        '
        'setBleu
        '
        Me.setBleu.BackColor = System.Drawing.Color.White
        Me.setBleu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.setBleu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.setBleu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.setBleu.Location = New System.Drawing.Point(107, 55)
        Me.setBleu.Name = "setBleu"
        Me.setBleu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.setBleu.Size = New System.Drawing.Size(70, 17)
        Me.setBleu.TabIndex = 119
        Me.setBleu.Text = "Set Bleu"
        '
        'setOr
        '
        Me.setOr.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.setOr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.setOr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.setOr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.setOr.Location = New System.Drawing.Point(107, 79)
        Me.setOr.Name = "setOr"
        Me.setOr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.setOr.Size = New System.Drawing.Size(70, 17)
        Me.setOr.TabIndex = 118
        Me.setOr.Text = "Set Or"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(11, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(65, 17)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "Background :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(11, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(65, 17)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "Texte :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(11, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(65, 17)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "Lien visité :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(11, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(65, 17)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = "Lien :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Background
        '
        Me.Background.BackColor = System.Drawing.Color.White
        Me.Background.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Background.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Background.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Background.Location = New System.Drawing.Point(83, 31)
        Me.Background.Name = "Background"
        Me.Background.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Background.Size = New System.Drawing.Size(17, 17)
        Me.Background.TabIndex = 112
        '
        'Texte
        '
        Me.Texte.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Texte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Texte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Texte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Texte.Location = New System.Drawing.Point(83, 47)
        Me.Texte.Name = "Texte"
        Me.Texte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Texte.Size = New System.Drawing.Size(17, 17)
        Me.Texte.TabIndex = 111
        '
        'Lien
        '
        Me.Lien.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lien.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lien.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lien.Location = New System.Drawing.Point(83, 63)
        Me.Lien.Name = "Lien"
        Me.Lien.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lien.Size = New System.Drawing.Size(17, 17)
        Me.Lien.TabIndex = 110
        '
        'LienVisité
        '
        Me.LienVisité.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LienVisité.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LienVisité.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LienVisité.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LienVisité.Location = New System.Drawing.Point(83, 79)
        Me.LienVisité.Name = "LienVisité"
        Me.LienVisité.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LienVisité.Size = New System.Drawing.Size(17, 17)
        Me.LienVisité.TabIndex = 109
        '
        'NomFichier
        '
        Me.NomFichier.AcceptsReturn = True
        Me.NomFichier.BackColor = System.Drawing.SystemColors.Window
        Me.NomFichier.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NomFichier.Enabled = False
        Me.NomFichier.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NomFichier.Location = New System.Drawing.Point(336, 13)
        Me.NomFichier.MaxLength = 0
        Me.NomFichier.Name = "NomFichier"
        Me.NomFichier.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NomFichier.Size = New System.Drawing.Size(153, 20)
        Me.NomFichier.TabIndex = 72
        Me.NomFichier.Text = "nouvellePage.htm"
        '
        'SaisieNom
        '
        Me.SaisieNom.AcceptsReturn = True
        Me.SaisieNom.BackColor = System.Drawing.SystemColors.Window
        Me.SaisieNom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SaisieNom.Enabled = False
        Me.SaisieNom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SaisieNom.Location = New System.Drawing.Point(115, 13)
        Me.SaisieNom.MaxLength = 0
        Me.SaisieNom.Name = "SaisieNom"
        Me.SaisieNom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaisieNom.Size = New System.Drawing.Size(153, 20)
        Me.SaisieNom.TabIndex = 70
        Me.SaisieNom.Text = "nouvellePage"
        '
        'CancelButton_Renamed
        '
        Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelButton_Renamed.Location = New System.Drawing.Point(488, 362)
        Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
        Me.CancelButton_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelButton_Renamed.Size = New System.Drawing.Size(81, 25)
        Me.CancelButton_Renamed.TabIndex = 69
        Me.CancelButton_Renamed.Text = "Annul"
        Me.CancelButton_Renamed.UseVisualStyleBackColor = False
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(593, 362)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKButton.Size = New System.Drawing.Size(81, 25)
        Me.OKButton.TabIndex = 68
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Nom de la page :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.V_align)
        Me.GroupBox2.Controls.Add(Me.H_align)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(215, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 129)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cellules "
        '
        'V_align
        '
        Me.V_align.BackColor = System.Drawing.SystemColors.Window
        Me.V_align.Cursor = System.Windows.Forms.Cursors.Default
        Me.V_align.ForeColor = System.Drawing.SystemColors.WindowText
        Me.V_align.Items.AddRange(New Object() {"top", "bottom", "middle"})
        Me.V_align.Location = New System.Drawing.Point(128, 44)
        Me.V_align.Name = "V_align"
        Me.V_align.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.V_align.Size = New System.Drawing.Size(73, 21)
        Me.V_align.TabIndex = 90
        Me.V_align.Text = "top"
        '
        'H_align
        '
        Me.H_align.BackColor = System.Drawing.SystemColors.Window
        Me.H_align.Cursor = System.Windows.Forms.Cursors.Default
        Me.H_align.ForeColor = System.Drawing.SystemColors.WindowText
        Me.H_align.Items.AddRange(New Object() {"left", "right", "center"})
        Me.H_align.Location = New System.Drawing.Point(128, 19)
        Me.H_align.Name = "H_align"
        Me.H_align.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.H_align.Size = New System.Drawing.Size(73, 21)
        Me.H_align.TabIndex = 88
        Me.H_align.Text = "center"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(5, 46)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(112, 17)
        Me.Label20.TabIndex = 89
        Me.Label20.Text = "Centrage vertical :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(2, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(115, 20)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "Centrage horizontal :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'poidsMax
        '
        Me.poidsMax.FormattingEnabled = True
        Me.poidsMax.Items.AddRange(New Object() {"4", "6", "8", "10"})
        Me.poidsMax.Location = New System.Drawing.Point(191, 42)
        Me.poidsMax.Name = "poidsMax"
        Me.poidsMax.Size = New System.Drawing.Size(43, 21)
        Me.poidsMax.TabIndex = 78
        Me.poidsMax.Text = "8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(244, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "Mo"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(470, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(21, 17)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "px"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SpaceWidth
        '
        Me.SpaceWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpaceWidth.ForeColor = System.Drawing.Color.DarkRed
        Me.SpaceWidth.Location = New System.Drawing.Point(391, 42)
        Me.SpaceWidth.Name = "SpaceWidth"
        Me.SpaceWidth.Size = New System.Drawing.Size(73, 20)
        Me.SpaceWidth.TabIndex = 95
        Me.SpaceWidth.Text = "1024"
        Me.SpaceWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(301, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 94
        Me.Label10.Text = "Largeur page : "
        '
        'SetBronze
        '
        Me.SetBronze.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.SetBronze.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SetBronze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SetBronze.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.SetBronze.Location = New System.Drawing.Point(106, 104)
        Me.SetBronze.Name = "SetBronze"
        Me.SetBronze.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetBronze.Size = New System.Drawing.Size(70, 17)
        Me.SetBronze.TabIndex = 121
        Me.SetBronze.Text = "Set Bronze"
        '
        'SetUser
        '
        Me.SetUser.BackColor = System.Drawing.Color.White
        Me.SetUser.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SetUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SetUser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SetUser.Location = New System.Drawing.Point(30, 104)
        Me.SetUser.Name = "SetUser"
        Me.SetUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetUser.Size = New System.Drawing.Size(70, 17)
        Me.SetUser.TabIndex = 122
        Me.SetUser.Text = "user"
        Me.SetUser.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'preferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(701, 398)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.SpaceWidth)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.poidsMax)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.NomFichier)
        Me.Controls.Add(Me.SaisieNom)
        Me.Controls.Add(Me.CancelButton_Renamed)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "preferences"
        Me.Text = "Preferences"
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents CheckRien As System.Windows.Forms.RadioButton
    Public WithEvents CheckNomFichier As System.Windows.Forms.RadioButton
    Public WithEvents ChecktextePhoto As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents LienSuite As System.Windows.Forms.TextBox
    Public WithEvents LienRetour As System.Windows.Forms.TextBox
    Public WithEvents LienIndex As System.Windows.Forms.TextBox
    Public WithEvents _ChercheLien_2 As System.Windows.Forms.Button
    Public WithEvents _ChercheLien_1 As System.Windows.Forms.Button
    Public WithEvents _ChercheLien_0 As System.Windows.Forms.Button
    Public WithEvents TextTitre As System.Windows.Forms.TextBox
    Public WithEvents CheckSuite As System.Windows.Forms.CheckBox
    Public WithEvents CheckIndex As System.Windows.Forms.CheckBox
    Public WithEvents CheckRetour As System.Windows.Forms.CheckBox
    Public WithEvents CheckTitre As System.Windows.Forms.CheckBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents NomFichier As System.Windows.Forms.TextBox
    Public WithEvents SaisieNom As System.Windows.Forms.TextBox
    Public WithEvents CancelButton_Renamed As System.Windows.Forms.Button
    Public WithEvents OKButton As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents V_align As System.Windows.Forms.ComboBox
    Public WithEvents H_align As System.Windows.Forms.ComboBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents setGris As System.Windows.Forms.Label
    Public WithEvents setBleu As System.Windows.Forms.Label
    Public WithEvents setOr As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Background As System.Windows.Forms.Label
    Public WithEvents Texte As System.Windows.Forms.Label
    Public WithEvents Lien As System.Windows.Forms.Label
    Public WithEvents LienVisité As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents cell_spacing As System.Windows.Forms.TextBox
    Public WithEvents cell_padding As System.Windows.Forms.TextBox
    Public WithEvents BorderSize As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents cellspacing As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents poidsMax As System.Windows.Forms.ComboBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SpaceWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Public WithEvents SetUser As System.Windows.Forms.Label
    Public WithEvents SetBronze As System.Windows.Forms.Label

End Class
