Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdFileCreate As System.Windows.Forms.Button
    Friend WithEvents lnkFilePrice As System.Windows.Forms.LinkLabel
    Friend WithEvents txtFilePrice As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpColumns As System.Windows.Forms.GroupBox
    Friend WithEvents txtMaxCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtStartCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents mnuDefault As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtProducer As System.Windows.Forms.TextBox
    Friend WithEvents txtNameProduct As System.Windows.Forms.TextBox
    Friend WithEvents txtComplete As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents ttHelp As System.Windows.Forms.ToolTip
    Friend WithEvents prgTest As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    Friend WithEvents fntDial As System.Windows.Forms.FontDialog
    Private WithEvents txtTemplateFiles As System.Windows.Forms.TextBox
    Friend WithEvents txtFont As System.Windows.Forms.TextBox
    Friend WithEvents lnkTemplateFile As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkFont As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtRows As System.Windows.Forms.TextBox
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtCol As System.Windows.Forms.TextBox
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdFileCreate = New System.Windows.Forms.Button
        Me.lnkFilePrice = New System.Windows.Forms.LinkLabel
        Me.txtFilePrice = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.grpColumns = New System.Windows.Forms.GroupBox
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtProducer = New System.Windows.Forms.TextBox
        Me.txtMaxCount = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtNameProduct = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtId = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtComplete = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtStartCount = New System.Windows.Forms.NumericUpDown
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.mnuDefault = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.ttHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtTemplateFiles = New System.Windows.Forms.TextBox
        Me.txtFont = New System.Windows.Forms.TextBox
        Me.cmdStop = New System.Windows.Forms.Button
        Me.txtWidth = New System.Windows.Forms.TextBox
        Me.txtCol = New System.Windows.Forms.TextBox
        Me.txtRows = New System.Windows.Forms.TextBox
        Me.prgTest = New System.Windows.Forms.ProgressBar
        Me.lnkTemplateFile = New System.Windows.Forms.LinkLabel
        Me.lnkFont = New System.Windows.Forms.LinkLabel
        Me.fntDial = New System.Windows.Forms.FontDialog
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.grpColumns.SuspendLayout()
        CType(Me.txtMaxCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdFileCreate
        '
        Me.cmdFileCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFileCreate.Location = New System.Drawing.Point(152, 327)
        Me.cmdFileCreate.Name = "cmdFileCreate"
        Me.cmdFileCreate.Size = New System.Drawing.Size(104, 24)
        Me.cmdFileCreate.TabIndex = 0
        Me.cmdFileCreate.Text = "Сформировать"
        Me.ttHelp.SetToolTip(Me.cmdFileCreate, "Подготовить файлы для печати")
        '
        'lnkFilePrice
        '
        Me.lnkFilePrice.ActiveLinkColor = System.Drawing.Color.LightSteelBlue
        Me.lnkFilePrice.BackColor = System.Drawing.SystemColors.Control
        Me.lnkFilePrice.LinkColor = System.Drawing.Color.Navy
        Me.lnkFilePrice.Location = New System.Drawing.Point(8, 8)
        Me.lnkFilePrice.Name = "lnkFilePrice"
        Me.lnkFilePrice.Size = New System.Drawing.Size(72, 16)
        Me.lnkFilePrice.TabIndex = 27
        Me.lnkFilePrice.TabStop = True
        Me.lnkFilePrice.Text = "Прайс-лист:"
        '
        'txtFilePrice
        '
        Me.txtFilePrice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFilePrice.Location = New System.Drawing.Point(80, 8)
        Me.txtFilePrice.Name = "txtFilePrice"
        Me.txtFilePrice.ReadOnly = True
        Me.txtFilePrice.Size = New System.Drawing.Size(264, 20)
        Me.txtFilePrice.TabIndex = 28
        Me.ttHelp.SetToolTip(Me.txtFilePrice, "xxx")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Дата:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(80, 80)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(136, 20)
        Me.DateTimePicker1.TabIndex = 30
        Me.ttHelp.SetToolTip(Me.DateTimePicker1, "Дата печати ценника")
        '
        'grpColumns
        '
        Me.grpColumns.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpColumns.Controls.Add(Me.txtCountry)
        Me.grpColumns.Controls.Add(Me.Label2)
        Me.grpColumns.Controls.Add(Me.Label4)
        Me.grpColumns.Controls.Add(Me.txtProducer)
        Me.grpColumns.Controls.Add(Me.txtMaxCount)
        Me.grpColumns.Controls.Add(Me.Label29)
        Me.grpColumns.Controls.Add(Me.Label22)
        Me.grpColumns.Controls.Add(Me.txtNameProduct)
        Me.grpColumns.Controls.Add(Me.Label24)
        Me.grpColumns.Controls.Add(Me.txtId)
        Me.grpColumns.Controls.Add(Me.Label13)
        Me.grpColumns.Controls.Add(Me.txtComplete)
        Me.grpColumns.Controls.Add(Me.Label8)
        Me.grpColumns.Controls.Add(Me.txtPrice)
        Me.grpColumns.Controls.Add(Me.Label5)
        Me.grpColumns.Controls.Add(Me.txtStartCount)
        Me.grpColumns.Location = New System.Drawing.Point(8, 176)
        Me.grpColumns.Name = "grpColumns"
        Me.grpColumns.Size = New System.Drawing.Size(336, 128)
        Me.grpColumns.TabIndex = 31
        Me.grpColumns.TabStop = False
        Me.grpColumns.Text = "Колонки в прайс-листе"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(280, 72)
        Me.txtCountry.MaxLength = 1
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(40, 20)
        Me.txtCountry.TabIndex = 52
        Me.ttHelp.SetToolTip(Me.txtCountry, "Где изготовлен товар")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(192, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Страна:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Изготовитель:"
        '
        'txtProducer
        '
        Me.txtProducer.Location = New System.Drawing.Point(112, 72)
        Me.txtProducer.MaxLength = 1
        Me.txtProducer.Name = "txtProducer"
        Me.txtProducer.Size = New System.Drawing.Size(40, 20)
        Me.txtProducer.TabIndex = 50
        Me.ttHelp.SetToolTip(Me.txtProducer, "Кто изготовил")
        '
        'txtMaxCount
        '
        Me.txtMaxCount.Location = New System.Drawing.Point(264, 96)
        Me.txtMaxCount.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtMaxCount.Name = "txtMaxCount"
        Me.txtMaxCount.Size = New System.Drawing.Size(56, 20)
        Me.txtMaxCount.TabIndex = 48
        Me.ttHelp.SetToolTip(Me.txtMaxCount, "Заканчивая строкой (0 - все строки до конца прайса)")
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(192, 96)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 16)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "по:"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(16, 96)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 16)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "Строки c:"
        '
        'txtNameProduct
        '
        Me.txtNameProduct.Location = New System.Drawing.Point(112, 24)
        Me.txtNameProduct.MaxLength = 1
        Me.txtNameProduct.Name = "txtNameProduct"
        Me.txtNameProduct.Size = New System.Drawing.Size(40, 20)
        Me.txtNameProduct.TabIndex = 44
        Me.ttHelp.SetToolTip(Me.txtNameProduct, "В какой колонке наименование товара")
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(16, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 16)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "Наименование:"
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(280, 24)
        Me.txtId.MaxLength = 1
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(40, 20)
        Me.txtId.TabIndex = 42
        Me.ttHelp.SetToolTip(Me.txtId, "Артикул")
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(192, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 24)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Артикул:"
        '
        'txtComplete
        '
        Me.txtComplete.Location = New System.Drawing.Point(280, 48)
        Me.txtComplete.MaxLength = 1
        Me.txtComplete.Name = "txtComplete"
        Me.txtComplete.Size = New System.Drawing.Size(40, 20)
        Me.txtComplete.TabIndex = 40
        Me.ttHelp.SetToolTip(Me.txtComplete, "Или упаковка и т.п.")
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(192, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Комплектация:"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(112, 48)
        Me.txtPrice.MaxLength = 1
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(40, 20)
        Me.txtPrice.TabIndex = 38
        Me.ttHelp.SetToolTip(Me.txtPrice, "Цена")
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Цена :"
        '
        'txtStartCount
        '
        Me.txtStartCount.Location = New System.Drawing.Point(96, 96)
        Me.txtStartCount.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtStartCount.Name = "txtStartCount"
        Me.txtStartCount.Size = New System.Drawing.Size(56, 20)
        Me.txtStartCount.TabIndex = 45
        Me.ttHelp.SetToolTip(Me.txtStartCount, "Читать прайс-лист начиная с")
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(264, 327)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 24)
        Me.cmdCancel.TabIndex = 35
        Me.cmdCancel.Text = "ОК"
        Me.ttHelp.SetToolTip(Me.cmdCancel, "Выход")
        '
        'mnuDefault
        '
        Me.mnuDefault.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem8})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem4, Me.mnuExit})
        Me.MenuItem1.Text = "Файл"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Открыть прайс-лист"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 2
        Me.mnuExit.Text = "Выход"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp, Me.MenuItem11, Me.mnuAbout})
        Me.MenuItem8.Text = "Помощь"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Text = "Справка"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "-"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 2
        Me.mnuAbout.Text = "О программе"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Название:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(80, 104)
        Me.txtName.MaxLength = 20
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(264, 20)
        Me.txtName.TabIndex = 37
        Me.ttHelp.SetToolTip(Me.txtName, "Название магазина, предприятия")
        '
        'txtTemplateFiles
        '
        Me.txtTemplateFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTemplateFiles.Location = New System.Drawing.Point(80, 32)
        Me.txtTemplateFiles.Name = "txtTemplateFiles"
        Me.txtTemplateFiles.ReadOnly = True
        Me.txtTemplateFiles.Size = New System.Drawing.Size(264, 20)
        Me.txtTemplateFiles.TabIndex = 42
        Me.ttHelp.SetToolTip(Me.txtTemplateFiles, "Файл шаблона - расположен в папке с программо, папка Шаблоны.")
        '
        'txtFont
        '
        Me.txtFont.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFont.Location = New System.Drawing.Point(80, 56)
        Me.txtFont.Name = "txtFont"
        Me.txtFont.ReadOnly = True
        Me.txtFont.Size = New System.Drawing.Size(264, 20)
        Me.txtFont.TabIndex = 43
        Me.ttHelp.SetToolTip(Me.txtFont, "xxx")
        '
        'cmdStop
        '
        Me.cmdStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStop.Location = New System.Drawing.Point(64, 327)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(80, 24)
        Me.cmdStop.TabIndex = 39
        Me.cmdStop.Text = "Стоп"
        Me.ttHelp.SetToolTip(Me.cmdStop, "Остановить процесс подготовки")
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(112, 128)
        Me.txtWidth.MaxLength = 4
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(40, 20)
        Me.txtWidth.TabIndex = 45
        Me.txtWidth.Text = "600"
        Me.ttHelp.SetToolTip(Me.txtWidth, "Ширина таблицы каркаса в которую будут вставлены ценники")
        '
        'txtCol
        '
        Me.txtCol.Location = New System.Drawing.Point(112, 152)
        Me.txtCol.MaxLength = 1
        Me.txtCol.Name = "txtCol"
        Me.txtCol.Size = New System.Drawing.Size(24, 20)
        Me.txtCol.TabIndex = 47
        Me.txtCol.Text = "2"
        Me.ttHelp.SetToolTip(Me.txtCol, "Колонок в каркасе")
        '
        'txtRows
        '
        Me.txtRows.Location = New System.Drawing.Point(200, 152)
        Me.txtRows.MaxLength = 1
        Me.txtRows.Name = "txtRows"
        Me.txtRows.Size = New System.Drawing.Size(24, 20)
        Me.txtRows.TabIndex = 49
        Me.txtRows.Text = "5"
        Me.ttHelp.SetToolTip(Me.txtRows, "Строк в каркасе")
        '
        'prgTest
        '
        Me.prgTest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgTest.Location = New System.Drawing.Point(8, 311)
        Me.prgTest.Name = "prgTest"
        Me.prgTest.Size = New System.Drawing.Size(336, 10)
        Me.prgTest.Step = 1
        Me.prgTest.TabIndex = 38
        '
        'lnkTemplateFile
        '
        Me.lnkTemplateFile.ActiveLinkColor = System.Drawing.Color.LightSteelBlue
        Me.lnkTemplateFile.BackColor = System.Drawing.SystemColors.Control
        Me.lnkTemplateFile.LinkColor = System.Drawing.Color.Navy
        Me.lnkTemplateFile.Location = New System.Drawing.Point(8, 32)
        Me.lnkTemplateFile.Name = "lnkTemplateFile"
        Me.lnkTemplateFile.Size = New System.Drawing.Size(72, 16)
        Me.lnkTemplateFile.TabIndex = 40
        Me.lnkTemplateFile.TabStop = True
        Me.lnkTemplateFile.Text = "Шаблон:"
        '
        'lnkFont
        '
        Me.lnkFont.ActiveLinkColor = System.Drawing.Color.LightSteelBlue
        Me.lnkFont.BackColor = System.Drawing.SystemColors.Control
        Me.lnkFont.LinkColor = System.Drawing.Color.Navy
        Me.lnkFont.Location = New System.Drawing.Point(8, 56)
        Me.lnkFont.Name = "lnkFont"
        Me.lnkFont.Size = New System.Drawing.Size(64, 16)
        Me.lnkFont.TabIndex = 41
        Me.lnkFont.TabStop = True
        Me.lnkFont.Text = "Шрифт:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 16)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Ширина таблицы:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Колонок на листе:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(152, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Строк:"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(160, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 16)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "(точек)"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 361)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtRows)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtCol)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtWidth)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtFont)
        Me.Controls.Add(Me.txtTemplateFiles)
        Me.Controls.Add(Me.lnkFont)
        Me.Controls.Add(Me.lnkTemplateFile)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.prgTest)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.grpColumns)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.lnkFilePrice)
        Me.Controls.Add(Me.txtFilePrice)
        Me.Controls.Add(Me.cmdFileCreate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuDefault
        Me.MinimumSize = New System.Drawing.Size(360, 300)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ценник"
        Me.grpColumns.ResumeLayout(False)
        Me.grpColumns.PerformLayout()
        CType(Me.txtMaxCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
