<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.LabelStand = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ButtonLControl = New System.Windows.Forms.Button()
        Me.ButtonLDruck = New System.Windows.Forms.Button()
        Me.ButtonLClear = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelKla = New System.Windows.Forms.Label()
        Me.LabelVor = New System.Windows.Forms.Label()
        Me.LabelNam = New System.Windows.Forms.Label()
        Me.TextBoxKla = New System.Windows.Forms.TextBox()
        Me.TextBoxVor = New System.Windows.Forms.TextBox()
        Me.TextBoxNam = New System.Windows.Forms.TextBox()
        Me.Label4SemWh = New System.Windows.Forms.Label()
        Me.Label3SemWh = New System.Windows.Forms.Label()
        Me.Label2SemWh = New System.Windows.Forms.Label()
        Me.Label1SemWh = New System.Windows.Forms.Label()
        Me.LabelWochenh = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TextBoxSum = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.CheckBox85 = New System.Windows.Forms.CheckBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.LabelLError = New System.Windows.Forms.Label()
        Me.TextBoxLError = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelStand
        '
        Me.LabelStand.AutoSize = True
        Me.LabelStand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStand.Location = New System.Drawing.Point(12, 663)
        Me.LabelStand.Name = "LabelStand"
        Me.LabelStand.Size = New System.Drawing.Size(99, 26)
        Me.LabelStand.TabIndex = 419
        Me.LabelStand.Text = "Stand: 12.02.2024" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "© Erika Musterfrau"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 310)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(207, 288)
        Me.Label33.TabIndex = 418
        Me.Label33.Text = resources.GetString("Label33.Text")
        '
        'ButtonLControl
        '
        Me.ButtonLControl.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ButtonLControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLControl.Location = New System.Drawing.Point(833, 23)
        Me.ButtonLControl.Name = "ButtonLControl"
        Me.ButtonLControl.Size = New System.Drawing.Size(75, 52)
        Me.ButtonLControl.TabIndex = 417
        Me.ButtonLControl.Text = "Kontrolle"
        Me.ButtonLControl.UseVisualStyleBackColor = False
        '
        'ButtonLDruck
        '
        Me.ButtonLDruck.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ButtonLDruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLDruck.Location = New System.Drawing.Point(943, 23)
        Me.ButtonLDruck.Name = "ButtonLDruck"
        Me.ButtonLDruck.Size = New System.Drawing.Size(75, 52)
        Me.ButtonLDruck.TabIndex = 416
        Me.ButtonLDruck.Text = "Druck"
        Me.ButtonLDruck.UseVisualStyleBackColor = False
        '
        'ButtonLClear
        '
        Me.ButtonLClear.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ButtonLClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLClear.Location = New System.Drawing.Point(723, 23)
        Me.ButtonLClear.Name = "ButtonLClear"
        Me.ButtonLClear.Size = New System.Drawing.Size(75, 52)
        Me.ButtonLClear.TabIndex = 415
        Me.ButtonLClear.Text = "Eingaben" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "löschen"
        Me.ButtonLClear.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LabelKla)
        Me.Panel1.Controls.Add(Me.LabelStand)
        Me.Panel1.Controls.Add(Me.LabelVor)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.LabelNam)
        Me.Panel1.Controls.Add(Me.TextBoxKla)
        Me.Panel1.Controls.Add(Me.TextBoxVor)
        Me.Panel1.Controls.Add(Me.TextBoxNam)
        Me.Panel1.Controls.Add(Me.Label4SemWh)
        Me.Panel1.Controls.Add(Me.Label3SemWh)
        Me.Panel1.Controls.Add(Me.Label2SemWh)
        Me.Panel1.Controls.Add(Me.Label1SemWh)
        Me.Panel1.Controls.Add(Me.LabelWochenh)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label99)
        Me.Panel1.Controls.Add(Me.TextBoxSum)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Controls.Add(Me.CheckBox85)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(683, 695)
        Me.Panel1.TabIndex = 420
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(244, 466)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 428
        Me.Label1.Text = "Sport"
        '
        'LabelKla
        '
        Me.LabelKla.AutoSize = True
        Me.LabelKla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKla.Location = New System.Drawing.Point(3, 106)
        Me.LabelKla.Name = "LabelKla"
        Me.LabelKla.Size = New System.Drawing.Size(49, 16)
        Me.LabelKla.TabIndex = 427
        Me.LabelKla.Text = "Klasse"
        '
        'LabelVor
        '
        Me.LabelVor.AutoSize = True
        Me.LabelVor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVor.Location = New System.Drawing.Point(3, 65)
        Me.LabelVor.Name = "LabelVor"
        Me.LabelVor.Size = New System.Drawing.Size(63, 16)
        Me.LabelVor.TabIndex = 426
        Me.LabelVor.Text = "Vorname"
        '
        'LabelNam
        '
        Me.LabelNam.AutoSize = True
        Me.LabelNam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNam.Location = New System.Drawing.Point(3, 21)
        Me.LabelNam.Name = "LabelNam"
        Me.LabelNam.Size = New System.Drawing.Size(45, 16)
        Me.LabelNam.TabIndex = 425
        Me.LabelNam.Text = "Name"
        '
        'TextBoxKla
        '
        Me.TextBoxKla.Location = New System.Drawing.Point(6, 125)
        Me.TextBoxKla.Name = "TextBoxKla"
        Me.TextBoxKla.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxKla.TabIndex = 424
        '
        'TextBoxVor
        '
        Me.TextBoxVor.Location = New System.Drawing.Point(6, 84)
        Me.TextBoxVor.Name = "TextBoxVor"
        Me.TextBoxVor.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxVor.TabIndex = 423
        '
        'TextBoxNam
        '
        Me.TextBoxNam.Location = New System.Drawing.Point(6, 40)
        Me.TextBoxNam.Name = "TextBoxNam"
        Me.TextBoxNam.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxNam.TabIndex = 422
        Me.TextBoxNam.Text = "Bitte Namen eingeben!"
        '
        'Label4SemWh
        '
        Me.Label4SemWh.AutoSize = True
        Me.Label4SemWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4SemWh.Location = New System.Drawing.Point(576, 646)
        Me.Label4SemWh.Name = "Label4SemWh"
        Me.Label4SemWh.Size = New System.Drawing.Size(22, 16)
        Me.Label4SemWh.TabIndex = 421
        Me.Label4SemWh.Text = "11"
        '
        'Label3SemWh
        '
        Me.Label3SemWh.AutoSize = True
        Me.Label3SemWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3SemWh.Location = New System.Drawing.Point(531, 646)
        Me.Label3SemWh.Name = "Label3SemWh"
        Me.Label3SemWh.Size = New System.Drawing.Size(22, 16)
        Me.Label3SemWh.TabIndex = 420
        Me.Label3SemWh.Text = "11"
        '
        'Label2SemWh
        '
        Me.Label2SemWh.AutoSize = True
        Me.Label2SemWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2SemWh.Location = New System.Drawing.Point(486, 646)
        Me.Label2SemWh.Name = "Label2SemWh"
        Me.Label2SemWh.Size = New System.Drawing.Size(15, 16)
        Me.Label2SemWh.TabIndex = 419
        Me.Label2SemWh.Text = "8"
        '
        'Label1SemWh
        '
        Me.Label1SemWh.AutoSize = True
        Me.Label1SemWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1SemWh.Location = New System.Drawing.Point(441, 646)
        Me.Label1SemWh.Name = "Label1SemWh"
        Me.Label1SemWh.Size = New System.Drawing.Size(15, 16)
        Me.Label1SemWh.TabIndex = 418
        Me.Label1SemWh.Text = "8"
        '
        'LabelWochenh
        '
        Me.LabelWochenh.AutoSize = True
        Me.LabelWochenh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWochenh.Location = New System.Drawing.Point(471, 668)
        Me.LabelWochenh.Name = "LabelWochenh"
        Me.LabelWochenh.Size = New System.Drawing.Size(105, 16)
        Me.LabelWochenh.TabIndex = 417
        Me.LabelWochenh.Text = "Wochenstunden"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(268, 669)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 16)
        Me.Label6.TabIndex = 412
        Me.Label6.Text = "Fach:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"", "DE", "MU", "KU", "EN", "FR", "LA", "IT", "DS", "PW", "GE", "GEO", "PL", "MA", "PH", "CH", "BI", "IN", "SP"})
        Me.ComboBox1.Location = New System.Drawing.Point(315, 668)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox1.TabIndex = 411
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(616, 9)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(60, 32)
        Me.Label99.TabIndex = 410
        Me.Label99.Text = "Anzahl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der JWS"
        '
        'TextBoxSum
        '
        Me.TextBoxSum.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBoxSum.Enabled = False
        Me.TextBoxSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSum.Location = New System.Drawing.Point(625, 643)
        Me.TextBoxSum.Name = "TextBoxSum"
        Me.TextBoxSum.Size = New System.Drawing.Size(44, 22)
        Me.TextBoxSum.TabIndex = 382
        Me.TextBoxSum.Text = "19"
        Me.TextBoxSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(244, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 16)
        Me.Label43.TabIndex = 228
        Me.Label43.Text = "FACH"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(339, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(85, 16)
        Me.Label44.TabIndex = 229
        Me.Label44.Text = "Prüfungsfach"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(244, 52)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 16)
        Me.Label50.TabIndex = 230
        Me.Label50.Text = "Deutsch"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(244, 96)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(97, 16)
        Me.Label51.TabIndex = 236
        Me.Label51.Text = "Bildende Kunst"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(637, 668)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(22, 16)
        Me.Label76.TabIndex = 360
        Me.Label76.Text = "66"
        '
        'CheckBox85
        '
        Me.CheckBox85.AutoSize = True
        Me.CheckBox85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox85.Location = New System.Drawing.Point(247, 645)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(169, 20)
        Me.CheckBox85.TabIndex = 359
        Me.CheckBox85.Text = "Besondere Lernleistung"
        Me.CheckBox85.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(430, 21)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(46, 16)
        Me.Label52.TabIndex = 253
        Me.Label52.Text = "1.Sem"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(475, 21)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(46, 16)
        Me.Label53.TabIndex = 254
        Me.Label53.Text = "2.Sem"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(519, 21)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(46, 16)
        Me.Label54.TabIndex = 255
        Me.Label54.Text = "3.Sem"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(563, 21)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(46, 16)
        Me.Label55.TabIndex = 256
        Me.Label55.Text = "4.Sem"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(244, 74)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(43, 16)
        Me.Label56.TabIndex = 257
        Me.Label56.Text = "Musik"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(244, 118)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(59, 16)
        Me.Label57.TabIndex = 258
        Me.Label57.Text = "Englisch"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(244, 140)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(80, 16)
        Me.Label58.TabIndex = 259
        Me.Label58.Text = "Französisch"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(244, 162)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(44, 16)
        Me.Label59.TabIndex = 260
        Me.Label59.Text = "Latein"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(244, 184)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(67, 16)
        Me.Label60.TabIndex = 261
        Me.Label60.Text = "Italienisch"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(244, 206)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 16)
        Me.Label61.TabIndex = 262
        Me.Label61.Text = "Darst. Spiel"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(244, 494)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(94, 16)
        Me.Label62.TabIndex = 263
        Me.Label62.Text = "Musik (E) Chor"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(244, 516)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(97, 16)
        Me.Label63.TabIndex = 264
        Me.Label63.Text = "Musik (E) Orch."
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(244, 234)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(73, 16)
        Me.Label64.TabIndex = 265
        Me.Label64.Text = "Politikwiss."
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(244, 256)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(75, 16)
        Me.Label65.TabIndex = 266
        Me.Label65.Text = "Geschichte"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(244, 278)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(68, 16)
        Me.Label66.TabIndex = 267
        Me.Label66.Text = "Geografie"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(244, 300)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(79, 16)
        Me.Label67.TabIndex = 268
        Me.Label67.Text = "Philosophie"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(244, 328)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(77, 16)
        Me.Label68.TabIndex = 269
        Me.Label68.Text = "Mathematik"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(244, 350)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(48, 16)
        Me.Label69.TabIndex = 270
        Me.Label69.Text = "Physik"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(244, 372)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(54, 16)
        Me.Label70.TabIndex = 271
        Me.Label70.Text = "Chemie"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(244, 394)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(58, 16)
        Me.Label71.TabIndex = 272
        Me.Label71.Text = "Biologie"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(244, 416)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(65, 16)
        Me.Label72.TabIndex = 273
        Me.Label72.Text = "Informatik"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(244, 444)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(40, 16)
        Me.Label73.TabIndex = 274
        Me.Label73.Text = "Sport"
        '
        'LabelLError
        '
        Me.LabelLError.AutoSize = True
        Me.LabelLError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLError.Location = New System.Drawing.Point(720, 106)
        Me.LabelLError.Name = "LabelLError"
        Me.LabelLError.Size = New System.Drawing.Size(108, 16)
        Me.LabelLError.TabIndex = 428
        Me.LabelLError.Text = "Fehler/Hinweise:"
        '
        'TextBoxLError
        '
        Me.TextBoxLError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLError.Location = New System.Drawing.Point(723, 126)
        Me.TextBoxLError.Multiline = True
        Me.TextBoxLError.Name = "TextBoxLError"
        Me.TextBoxLError.ReadOnly = True
        Me.TextBoxLError.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxLError.Size = New System.Drawing.Size(323, 538)
        Me.TextBoxLError.TabIndex = 429
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.ClientSize = New System.Drawing.Size(1058, 695)
        Me.Controls.Add(Me.TextBoxLError)
        Me.Controls.Add(Me.LabelLError)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonLControl)
        Me.Controls.Add(Me.ButtonLDruck)
        Me.Controls.Add(Me.ButtonLClear)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Beispielschule Laufbahnplanung 2024"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelStand As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents ButtonLControl As Button
    Friend WithEvents ButtonLDruck As Button
    Friend WithEvents ButtonLClear As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label4SemWh As Label
    Friend WithEvents Label3SemWh As Label
    Friend WithEvents Label2SemWh As Label
    Friend WithEvents Label1SemWh As Label
    Friend WithEvents LabelWochenh As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label99 As Label
    Friend WithEvents TextBoxSum As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents CheckBox85 As CheckBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents LabelKla As Label
    Friend WithEvents LabelVor As Label
    Friend WithEvents LabelNam As Label
    Friend WithEvents TextBoxKla As TextBox
    Friend WithEvents TextBoxVor As TextBox
    Friend WithEvents TextBoxNam As TextBox
    Friend WithEvents LabelLError As Label
    Friend WithEvents TextBoxLError As TextBox
    Friend WithEvents Label1 As Label
End Class
