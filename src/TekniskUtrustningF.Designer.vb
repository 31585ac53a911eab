<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TekniskUtrustningF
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Huvud = New System.Windows.Forms.Button()
        Me.Ver = New System.Windows.Forms.GroupBox()
        Me.Gnamn = New System.Windows.Forms.Label()
        Me.KlientIdl = New System.Windows.Forms.Label()
        Me.odbcsource = New System.Windows.Forms.Label()
        Me.databas = New System.Windows.Forms.Label()
        Me.datum = New System.Windows.Forms.Label()
        Me.Versionl = New System.Windows.Forms.Label()
        Me.RaderaB = New System.Windows.Forms.Button()
        Me.NyB = New System.Windows.Forms.Button()
        Me.AvslutaB = New System.Windows.Forms.Button()
        Me.UtrustningTypCB = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.UtrIDTB = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UtrBenämningTB = New System.Windows.Forms.TextBox()
        Me.UtrInfoTB = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FastighetTB = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LokalTB = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AnsvarigTB = New System.Windows.Forms.TextBox()
        Me.UtrustningstypCB = New System.Windows.Forms.ComboBox()
        Me.SparaB = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SerienummerTB = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.HamtaDocDB = New System.Windows.Forms.Button()
        Me.InfoDokumentDTB = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.HamtaDocCB = New System.Windows.Forms.Button()
        Me.InfoDokumentCTB = New System.Windows.Forms.TextBox()
        Me.HamtaDocBB = New System.Windows.Forms.Button()
        Me.InfoDokumentBTB = New System.Windows.Forms.TextBox()
        Me.HamtaDocAB = New System.Windows.Forms.Button()
        Me.InfoDokumentATB = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LeverantörTB = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ModelTB = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.AnskaffningsårTB = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.InköpskostnadTB = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.UndhållsinstruktionerTB = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.UnderhållningsBehovTB = New System.Windows.Forms.TextBox()
        Me.StatusL = New System.Windows.Forms.Label()
        Me.StatusTB = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.VärdeTB = New System.Windows.Forms.TextBox()
        Me.UrvalGB = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.SokLokalTB = New System.Windows.Forms.TextBox()
        Me.UtrustningIDRB = New System.Windows.Forms.RadioButton()
        Me.SokUtrIDTB = New System.Windows.Forms.TextBox()
        Me.LokalRB = New System.Windows.Forms.RadioButton()
        Me.SamtligaRB = New System.Windows.Forms.RadioButton()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ver.SuspendLayout()
        Me.UrvalGB.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(15, 119)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(567, 353)
        Me.DataGridView1.TabIndex = 430
        '
        'Huvud
        '
        Me.Huvud.BackColor = System.Drawing.Color.Cornsilk
        Me.Huvud.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Huvud.ForeColor = System.Drawing.Color.Maroon
        Me.Huvud.Location = New System.Drawing.Point(574, 12)
        Me.Huvud.Name = "Huvud"
        Me.Huvud.Size = New System.Drawing.Size(589, 45)
        Me.Huvud.TabIndex = 429
        Me.Huvud.Text = "Teknisk Utrustnings Register"
        Me.Huvud.UseVisualStyleBackColor = False
        '
        'Ver
        '
        Me.Ver.Controls.Add(Me.Gnamn)
        Me.Ver.Controls.Add(Me.KlientIdl)
        Me.Ver.Controls.Add(Me.odbcsource)
        Me.Ver.Controls.Add(Me.databas)
        Me.Ver.Controls.Add(Me.datum)
        Me.Ver.Controls.Add(Me.Versionl)
        Me.Ver.ForeColor = System.Drawing.Color.Gray
        Me.Ver.Location = New System.Drawing.Point(0, 644)
        Me.Ver.Name = "Ver"
        Me.Ver.Size = New System.Drawing.Size(197, 73)
        Me.Ver.TabIndex = 431
        Me.Ver.TabStop = False
        Me.Ver.Text = "Version"
        '
        'Gnamn
        '
        Me.Gnamn.Location = New System.Drawing.Point(9, 57)
        Me.Gnamn.Name = "Gnamn"
        Me.Gnamn.Size = New System.Drawing.Size(182, 13)
        Me.Gnamn.TabIndex = 17
        Me.Gnamn.Text = "Företagsnamn"
        Me.Gnamn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KlientIdl
        '
        Me.KlientIdl.Location = New System.Drawing.Point(6, 15)
        Me.KlientIdl.Name = "KlientIdl"
        Me.KlientIdl.Size = New System.Drawing.Size(185, 13)
        Me.KlientIdl.TabIndex = 4
        Me.KlientIdl.Text = "Klientid"
        Me.KlientIdl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'odbcsource
        '
        Me.odbcsource.Location = New System.Drawing.Point(6, 42)
        Me.odbcsource.Name = "odbcsource"
        Me.odbcsource.Size = New System.Drawing.Size(185, 13)
        Me.odbcsource.TabIndex = 3
        Me.odbcsource.Text = "Odbcsource"
        Me.odbcsource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'databas
        '
        Me.databas.Location = New System.Drawing.Point(6, 29)
        Me.databas.Name = "databas"
        Me.databas.Size = New System.Drawing.Size(185, 13)
        Me.databas.TabIndex = 2
        Me.databas.Text = "Databas"
        Me.databas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datum
        '
        Me.datum.AutoSize = True
        Me.datum.Location = New System.Drawing.Point(120, 0)
        Me.datum.Name = "datum"
        Me.datum.Size = New System.Drawing.Size(38, 13)
        Me.datum.TabIndex = 1
        Me.datum.Text = "Datum"
        '
        'Versionl
        '
        Me.Versionl.AutoSize = True
        Me.Versionl.Location = New System.Drawing.Point(22, 16)
        Me.Versionl.Name = "Versionl"
        Me.Versionl.Size = New System.Drawing.Size(0, 13)
        Me.Versionl.TabIndex = 0
        '
        'RaderaB
        '
        Me.RaderaB.BackColor = System.Drawing.Color.Cornsilk
        Me.RaderaB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RaderaB.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RaderaB.ForeColor = System.Drawing.Color.Maroon
        Me.RaderaB.Location = New System.Drawing.Point(475, 686)
        Me.RaderaB.Name = "RaderaB"
        Me.RaderaB.Size = New System.Drawing.Size(92, 25)
        Me.RaderaB.TabIndex = 444
        Me.RaderaB.Text = "Radera"
        Me.RaderaB.UseVisualStyleBackColor = False
        '
        'NyB
        '
        Me.NyB.BackColor = System.Drawing.Color.Cornsilk
        Me.NyB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NyB.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NyB.ForeColor = System.Drawing.Color.Maroon
        Me.NyB.Location = New System.Drawing.Point(691, 683)
        Me.NyB.Name = "NyB"
        Me.NyB.Size = New System.Drawing.Size(171, 25)
        Me.NyB.TabIndex = 443
        Me.NyB.Text = "Ny Utrustning"
        Me.NyB.UseVisualStyleBackColor = False
        '
        'AvslutaB
        '
        Me.AvslutaB.BackColor = System.Drawing.Color.Cornsilk
        Me.AvslutaB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.AvslutaB.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvslutaB.ForeColor = System.Drawing.Color.Maroon
        Me.AvslutaB.Location = New System.Drawing.Point(1088, 683)
        Me.AvslutaB.Name = "AvslutaB"
        Me.AvslutaB.Size = New System.Drawing.Size(92, 25)
        Me.AvslutaB.TabIndex = 442
        Me.AvslutaB.Text = "Avsluta"
        Me.AvslutaB.UseVisualStyleBackColor = False
        '
        'UtrustningTypCB
        '
        Me.UtrustningTypCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UtrustningTypCB.FormattingEnabled = True
        Me.UtrustningTypCB.Items.AddRange(New Object() {"Alla", "Enkel", "KomplettInfo"})
        Me.UtrustningTypCB.Location = New System.Drawing.Point(144, 12)
        Me.UtrustningTypCB.Name = "UtrustningTypCB"
        Me.UtrustningTypCB.Size = New System.Drawing.Size(100, 21)
        Me.UtrustningTypCB.TabIndex = 455
        Me.UtrustningTypCB.Text = "Alla"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(25, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 17)
        Me.Label8.TabIndex = 454
        Me.Label8.Text = "UtrustningGrupp"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label10.Location = New System.Drawing.Point(733, 217)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 18)
        Me.Label10.TabIndex = 459
        Me.Label10.Text = "UtrID"
        '
        'UtrIDTB
        '
        Me.UtrIDTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UtrIDTB.Location = New System.Drawing.Point(796, 216)
        Me.UtrIDTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UtrIDTB.Name = "UtrIDTB"
        Me.UtrIDTB.Size = New System.Drawing.Size(174, 21)
        Me.UtrIDTB.TabIndex = 458
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label3.Location = New System.Drawing.Point(647, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 18)
        Me.Label3.TabIndex = 457
        Me.Label3.Text = "UtrustningGrupp"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(664, 411)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 18)
        Me.Label1.TabIndex = 463
        Me.Label1.Text = "Utr Information"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label2.Location = New System.Drawing.Point(675, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 461
        Me.Label2.Text = "UtrBenämning"
        '
        'UtrBenämningTB
        '
        Me.UtrBenämningTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UtrBenämningTB.Location = New System.Drawing.Point(796, 247)
        Me.UtrBenämningTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UtrBenämningTB.Name = "UtrBenämningTB"
        Me.UtrBenämningTB.Size = New System.Drawing.Size(266, 21)
        Me.UtrBenämningTB.TabIndex = 460
        '
        'UtrInfoTB
        '
        Me.UtrInfoTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UtrInfoTB.Location = New System.Drawing.Point(796, 411)
        Me.UtrInfoTB.Multiline = True
        Me.UtrInfoTB.Name = "UtrInfoTB"
        Me.UtrInfoTB.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.UtrInfoTB.Size = New System.Drawing.Size(367, 89)
        Me.UtrInfoTB.TabIndex = 464
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label4.Location = New System.Drawing.Point(630, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 18)
        Me.Label4.TabIndex = 466
        Me.Label4.Text = "Fastighet"
        '
        'FastighetTB
        '
        Me.FastighetTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FastighetTB.Location = New System.Drawing.Point(633, 147)
        Me.FastighetTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FastighetTB.Name = "FastighetTB"
        Me.FastighetTB.Size = New System.Drawing.Size(170, 21)
        Me.FastighetTB.TabIndex = 465
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label5.Location = New System.Drawing.Point(816, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 18)
        Me.Label5.TabIndex = 468
        Me.Label5.Text = "Lokal"
        '
        'LokalTB
        '
        Me.LokalTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LokalTB.Location = New System.Drawing.Point(819, 147)
        Me.LokalTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LokalTB.Name = "LokalTB"
        Me.LokalTB.Size = New System.Drawing.Size(140, 21)
        Me.LokalTB.TabIndex = 467
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label6.Location = New System.Drawing.Point(976, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 18)
        Me.Label6.TabIndex = 470
        Me.Label6.Text = "Ansvarig"
        '
        'AnsvarigTB
        '
        Me.AnsvarigTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsvarigTB.Location = New System.Drawing.Point(979, 147)
        Me.AnsvarigTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.AnsvarigTB.Name = "AnsvarigTB"
        Me.AnsvarigTB.Size = New System.Drawing.Size(170, 21)
        Me.AnsvarigTB.TabIndex = 469
        '
        'UtrustningstypCB
        '
        Me.UtrustningstypCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UtrustningstypCB.FormattingEnabled = True
        Me.UtrustningstypCB.Items.AddRange(New Object() {"Enkel", "KomplettInfo"})
        Me.UtrustningstypCB.Location = New System.Drawing.Point(796, 187)
        Me.UtrustningstypCB.Name = "UtrustningstypCB"
        Me.UtrustningstypCB.Size = New System.Drawing.Size(128, 21)
        Me.UtrustningstypCB.TabIndex = 471
        Me.UtrustningstypCB.Text = "KomplettInfo"
        '
        'SparaB
        '
        Me.SparaB.BackColor = System.Drawing.Color.Cornsilk
        Me.SparaB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SparaB.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SparaB.ForeColor = System.Drawing.Color.Maroon
        Me.SparaB.Location = New System.Drawing.Point(979, 686)
        Me.SparaB.Name = "SparaB"
        Me.SparaB.Size = New System.Drawing.Size(92, 25)
        Me.SparaB.TabIndex = 472
        Me.SparaB.Text = "Spara"
        Me.SparaB.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label7.Location = New System.Drawing.Point(670, 345)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 18)
        Me.Label7.TabIndex = 474
        Me.Label7.Text = "Serienummer"
        '
        'SerienummerTB
        '
        Me.SerienummerTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerienummerTB.Location = New System.Drawing.Point(796, 348)
        Me.SerienummerTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SerienummerTB.Name = "SerienummerTB"
        Me.SerienummerTB.Size = New System.Drawing.Size(266, 21)
        Me.SerienummerTB.TabIndex = 473
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(1066, 629)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 13)
        Me.Label14.TabIndex = 488
        Me.Label14.Text = """F:/V2012TekUdoc/"""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(725, 603)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 18)
        Me.Label13.TabIndex = 487
        Me.Label13.Text = "Bildfil 3"
        '
        'HamtaDocDB
        '
        Me.HamtaDocDB.BackColor = System.Drawing.Color.Cornsilk
        Me.HamtaDocDB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.HamtaDocDB.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HamtaDocDB.ForeColor = System.Drawing.Color.Maroon
        Me.HamtaDocDB.Location = New System.Drawing.Point(1045, 601)
        Me.HamtaDocDB.Name = "HamtaDocDB"
        Me.HamtaDocDB.Size = New System.Drawing.Size(140, 25)
        Me.HamtaDocDB.TabIndex = 486
        Me.HamtaDocDB.Text = "Hämta dokument"
        Me.HamtaDocDB.UseVisualStyleBackColor = False
        '
        'InfoDokumentDTB
        '
        Me.InfoDokumentDTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoDokumentDTB.Location = New System.Drawing.Point(796, 604)
        Me.InfoDokumentDTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.InfoDokumentDTB.Name = "InfoDokumentDTB"
        Me.InfoDokumentDTB.Size = New System.Drawing.Size(243, 23)
        Me.InfoDokumentDTB.TabIndex = 485
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(724, 572)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 18)
        Me.Label12.TabIndex = 484
        Me.Label12.Text = "Bildfil 2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(724, 544)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 18)
        Me.Label11.TabIndex = 483
        Me.Label11.Text = "Bildfil 1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(649, 507)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 18)
        Me.Label9.TabIndex = 482
        Me.Label9.Text = "Dokumentation fil"
        '
        'HamtaDocCB
        '
        Me.HamtaDocCB.BackColor = System.Drawing.Color.Cornsilk
        Me.HamtaDocCB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.HamtaDocCB.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HamtaDocCB.ForeColor = System.Drawing.Color.Maroon
        Me.HamtaDocCB.Location = New System.Drawing.Point(1045, 568)
        Me.HamtaDocCB.Name = "HamtaDocCB"
        Me.HamtaDocCB.Size = New System.Drawing.Size(140, 25)
        Me.HamtaDocCB.TabIndex = 481
        Me.HamtaDocCB.Text = "Hämta dokument"
        Me.HamtaDocCB.UseVisualStyleBackColor = False
        '
        'InfoDokumentCTB
        '
        Me.InfoDokumentCTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoDokumentCTB.Location = New System.Drawing.Point(794, 570)
        Me.InfoDokumentCTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.InfoDokumentCTB.Name = "InfoDokumentCTB"
        Me.InfoDokumentCTB.Size = New System.Drawing.Size(245, 23)
        Me.InfoDokumentCTB.TabIndex = 480
        '
        'HamtaDocBB
        '
        Me.HamtaDocBB.BackColor = System.Drawing.Color.Cornsilk
        Me.HamtaDocBB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.HamtaDocBB.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HamtaDocBB.ForeColor = System.Drawing.Color.Maroon
        Me.HamtaDocBB.Location = New System.Drawing.Point(1046, 537)
        Me.HamtaDocBB.Name = "HamtaDocBB"
        Me.HamtaDocBB.Size = New System.Drawing.Size(140, 25)
        Me.HamtaDocBB.TabIndex = 479
        Me.HamtaDocBB.Text = "Hämta dokument"
        Me.HamtaDocBB.UseVisualStyleBackColor = False
        '
        'InfoDokumentBTB
        '
        Me.InfoDokumentBTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoDokumentBTB.Location = New System.Drawing.Point(794, 541)
        Me.InfoDokumentBTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.InfoDokumentBTB.Name = "InfoDokumentBTB"
        Me.InfoDokumentBTB.Size = New System.Drawing.Size(245, 23)
        Me.InfoDokumentBTB.TabIndex = 478
        '
        'HamtaDocAB
        '
        Me.HamtaDocAB.BackColor = System.Drawing.Color.Cornsilk
        Me.HamtaDocAB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.HamtaDocAB.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HamtaDocAB.ForeColor = System.Drawing.Color.Maroon
        Me.HamtaDocAB.Location = New System.Drawing.Point(1045, 505)
        Me.HamtaDocAB.Name = "HamtaDocAB"
        Me.HamtaDocAB.Size = New System.Drawing.Size(140, 25)
        Me.HamtaDocAB.TabIndex = 477
        Me.HamtaDocAB.Text = "Hämta dokument"
        Me.HamtaDocAB.UseVisualStyleBackColor = False
        '
        'InfoDokumentATB
        '
        Me.InfoDokumentATB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoDokumentATB.Location = New System.Drawing.Point(796, 508)
        Me.InfoDokumentATB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.InfoDokumentATB.Name = "InfoDokumentATB"
        Me.InfoDokumentATB.Size = New System.Drawing.Size(242, 23)
        Me.InfoDokumentATB.TabIndex = 476
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(273, 543)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 17)
        Me.Label15.TabIndex = 475
        Me.Label15.Text = " "
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label16.Location = New System.Drawing.Point(688, 316)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 18)
        Me.Label16.TabIndex = 494
        Me.Label16.Text = "Leverantör"
        '
        'LeverantörTB
        '
        Me.LeverantörTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeverantörTB.Location = New System.Drawing.Point(796, 318)
        Me.LeverantörTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LeverantörTB.Name = "LeverantörTB"
        Me.LeverantörTB.Size = New System.Drawing.Size(266, 21)
        Me.LeverantörTB.TabIndex = 493
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label17.Location = New System.Drawing.Point(726, 278)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 18)
        Me.Label17.TabIndex = 492
        Me.Label17.Text = "Model"
        '
        'ModelTB
        '
        Me.ModelTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModelTB.Location = New System.Drawing.Point(796, 278)
        Me.ModelTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ModelTB.Name = "ModelTB"
        Me.ModelTB.Size = New System.Drawing.Size(266, 21)
        Me.ModelTB.TabIndex = 491
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(198, 566)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 18)
        Me.Label18.TabIndex = 490
        Me.Label18.Text = "AnskaffningsÅr"
        '
        'AnskaffningsårTB
        '
        Me.AnskaffningsårTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnskaffningsårTB.Location = New System.Drawing.Point(325, 565)
        Me.AnskaffningsårTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.AnskaffningsårTB.Name = "AnskaffningsårTB"
        Me.AnskaffningsårTB.Size = New System.Drawing.Size(145, 21)
        Me.AnskaffningsårTB.TabIndex = 489
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(200, 596)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(118, 18)
        Me.Label19.TabIndex = 500
        Me.Label19.Text = "Inköpskostnad"
        '
        'InköpskostnadTB
        '
        Me.InköpskostnadTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InköpskostnadTB.Location = New System.Drawing.Point(325, 596)
        Me.InköpskostnadTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.InköpskostnadTB.Name = "InköpskostnadTB"
        Me.InköpskostnadTB.Size = New System.Drawing.Size(145, 21)
        Me.InköpskostnadTB.TabIndex = 499
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(136, 537)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(182, 18)
        Me.Label20.TabIndex = 498
        Me.Label20.Text = "UnderhållsInstruktioner"
        '
        'UndhållsinstruktionerTB
        '
        Me.UndhållsinstruktionerTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UndhållsinstruktionerTB.Location = New System.Drawing.Point(325, 536)
        Me.UndhållsinstruktionerTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UndhållsinstruktionerTB.Name = "UndhållsinstruktionerTB"
        Me.UndhållsinstruktionerTB.Size = New System.Drawing.Size(269, 21)
        Me.UndhållsinstruktionerTB.TabIndex = 497
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(152, 505)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(166, 18)
        Me.Label21.TabIndex = 496
        Me.Label21.Text = "UnderhållningsBehov"
        '
        'UnderhållningsBehovTB
        '
        Me.UnderhållningsBehovTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnderhållningsBehovTB.Location = New System.Drawing.Point(325, 504)
        Me.UnderhållningsBehovTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UnderhållningsBehovTB.Name = "UnderhållningsBehovTB"
        Me.UnderhållningsBehovTB.Size = New System.Drawing.Size(145, 21)
        Me.UnderhållningsBehovTB.TabIndex = 495
        '
        'StatusL
        '
        Me.StatusL.AutoSize = True
        Me.StatusL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusL.ForeColor = System.Drawing.Color.SaddleBrown
        Me.StatusL.Location = New System.Drawing.Point(726, 379)
        Me.StatusL.Name = "StatusL"
        Me.StatusL.Size = New System.Drawing.Size(61, 18)
        Me.StatusL.TabIndex = 504
        Me.StatusL.Text = "Status "
        '
        'StatusTB
        '
        Me.StatusTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusTB.Location = New System.Drawing.Point(794, 379)
        Me.StatusTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.StatusTB.Name = "StatusTB"
        Me.StatusTB.Size = New System.Drawing.Size(145, 21)
        Me.StatusTB.TabIndex = 503
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(266, 627)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 18)
        Me.Label23.TabIndex = 502
        Me.Label23.Text = "Värde"
        '
        'VärdeTB
        '
        Me.VärdeTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VärdeTB.Location = New System.Drawing.Point(325, 626)
        Me.VärdeTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.VärdeTB.Name = "VärdeTB"
        Me.VärdeTB.Size = New System.Drawing.Size(145, 21)
        Me.VärdeTB.TabIndex = 501
        '
        'UrvalGB
        '
        Me.UrvalGB.Controls.Add(Me.Label26)
        Me.UrvalGB.Controls.Add(Me.Label27)
        Me.UrvalGB.Controls.Add(Me.SokLokalTB)
        Me.UrvalGB.Controls.Add(Me.UtrustningIDRB)
        Me.UrvalGB.Controls.Add(Me.SokUtrIDTB)
        Me.UrvalGB.Controls.Add(Me.LokalRB)
        Me.UrvalGB.Controls.Add(Me.SamtligaRB)
        Me.UrvalGB.Location = New System.Drawing.Point(250, 12)
        Me.UrvalGB.Name = "UrvalGB"
        Me.UrvalGB.Size = New System.Drawing.Size(288, 104)
        Me.UrvalGB.TabIndex = 505
        Me.UrvalGB.TabStop = False
        Me.UrvalGB.Text = "Urval"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Wingdings 3", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label26.Location = New System.Drawing.Point(260, 69)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(20, 15)
        Me.Label26.TabIndex = 326
        Me.Label26.Text = "8"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Wingdings 3", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label27.Location = New System.Drawing.Point(260, 49)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 15)
        Me.Label27.TabIndex = 325
        Me.Label27.Text = "8"
        '
        'SokLokalTB
        '
        Me.SokLokalTB.Location = New System.Drawing.Point(117, 42)
        Me.SokLokalTB.Name = "SokLokalTB"
        Me.SokLokalTB.Size = New System.Drawing.Size(138, 20)
        Me.SokLokalTB.TabIndex = 312
        '
        'UtrustningIDRB
        '
        Me.UtrustningIDRB.AutoSize = True
        Me.UtrustningIDRB.Location = New System.Drawing.Point(16, 68)
        Me.UtrustningIDRB.Name = "UtrustningIDRB"
        Me.UtrustningIDRB.Size = New System.Drawing.Size(89, 17)
        Me.UtrustningIDRB.TabIndex = 305
        Me.UtrustningIDRB.Text = "UtrustningsID"
        Me.UtrustningIDRB.UseVisualStyleBackColor = True
        '
        'SokUtrIDTB
        '
        Me.SokUtrIDTB.Location = New System.Drawing.Point(116, 67)
        Me.SokUtrIDTB.Name = "SokUtrIDTB"
        Me.SokUtrIDTB.Size = New System.Drawing.Size(138, 20)
        Me.SokUtrIDTB.TabIndex = 304
        '
        'LokalRB
        '
        Me.LokalRB.AutoSize = True
        Me.LokalRB.Location = New System.Drawing.Point(16, 45)
        Me.LokalRB.Name = "LokalRB"
        Me.LokalRB.Size = New System.Drawing.Size(51, 17)
        Me.LokalRB.TabIndex = 1
        Me.LokalRB.Text = "Lokal"
        Me.LokalRB.UseVisualStyleBackColor = True
        '
        'SamtligaRB
        '
        Me.SamtligaRB.AutoSize = True
        Me.SamtligaRB.Checked = True
        Me.SamtligaRB.Location = New System.Drawing.Point(16, 21)
        Me.SamtligaRB.Name = "SamtligaRB"
        Me.SamtligaRB.Size = New System.Drawing.Size(71, 17)
        Me.SamtligaRB.TabIndex = 0
        Me.SamtligaRB.TabStop = True
        Me.SamtligaRB.Text = "Samtliga  "
        Me.SamtligaRB.UseVisualStyleBackColor = True
        '
        'TekniskUtrustningF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1193, 730)
        Me.Controls.Add(Me.UrvalGB)
        Me.Controls.Add(Me.StatusL)
        Me.Controls.Add(Me.StatusTB)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.VärdeTB)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.InköpskostnadTB)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.UndhållsinstruktionerTB)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.UnderhållningsBehovTB)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LeverantörTB)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ModelTB)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.AnskaffningsårTB)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.HamtaDocDB)
        Me.Controls.Add(Me.InfoDokumentDTB)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.HamtaDocCB)
        Me.Controls.Add(Me.InfoDokumentCTB)
        Me.Controls.Add(Me.HamtaDocBB)
        Me.Controls.Add(Me.InfoDokumentBTB)
        Me.Controls.Add(Me.HamtaDocAB)
        Me.Controls.Add(Me.InfoDokumentATB)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SerienummerTB)
        Me.Controls.Add(Me.SparaB)
        Me.Controls.Add(Me.UtrustningstypCB)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AnsvarigTB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LokalTB)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.FastighetTB)
        Me.Controls.Add(Me.UtrInfoTB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UtrBenämningTB)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.UtrIDTB)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.UtrustningTypCB)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.RaderaB)
        Me.Controls.Add(Me.NyB)
        Me.Controls.Add(Me.AvslutaB)
        Me.Controls.Add(Me.Ver)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Huvud)
        Me.Name = "TekniskUtrustningF"
        Me.Text = "TekniskUtrustningReg"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ver.ResumeLayout(False)
        Me.Ver.PerformLayout()
        Me.UrvalGB.ResumeLayout(False)
        Me.UrvalGB.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Huvud As Button
    Friend WithEvents Ver As GroupBox
    Friend WithEvents Gnamn As Label
    Friend WithEvents KlientIdl As Label
    Friend WithEvents odbcsource As Label
    Friend WithEvents databas As Label
    Friend WithEvents datum As Label
    Friend WithEvents Versionl As Label
    Friend WithEvents RaderaB As Button
    Friend WithEvents NyB As Button
    Friend WithEvents AvslutaB As Button
    Friend WithEvents UtrustningTypCB As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents UtrIDTB As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents UtrBenämningTB As TextBox
    Friend WithEvents UtrInfoTB As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents FastighetTB As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents LokalTB As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents AnsvarigTB As TextBox
    Friend WithEvents UtrustningstypCB As ComboBox
    Friend WithEvents SparaB As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents SerienummerTB As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents HamtaDocDB As Button
    Friend WithEvents InfoDokumentDTB As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents HamtaDocCB As Button
    Friend WithEvents InfoDokumentCTB As TextBox
    Friend WithEvents HamtaDocBB As Button
    Friend WithEvents InfoDokumentBTB As TextBox
    Friend WithEvents HamtaDocAB As Button
    Friend WithEvents InfoDokumentATB As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents LeverantörTB As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents ModelTB As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents AnskaffningsårTB As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents InköpskostnadTB As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents UndhållsinstruktionerTB As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents UnderhållningsBehovTB As TextBox
    Friend WithEvents StatusL As Label
    Friend WithEvents StatusTB As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents VärdeTB As TextBox
    Friend WithEvents UrvalGB As GroupBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents SokLokalTB As TextBox
    Friend WithEvents UtrustningIDRB As RadioButton
    Friend WithEvents SokUtrIDTB As TextBox
    Friend WithEvents LokalRB As RadioButton
    Friend WithEvents SamtligaRB As RadioButton
End Class
