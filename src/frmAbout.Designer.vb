Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows.
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows.
    'Для ее изменения используйте конструктор форм Windows.
    'Не изменяйте ее в редакторе исходного кода.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdBuy As System.Windows.Forms.Button
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents lnkAutor As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tmrOne As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblVer = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lnkAutor = New System.Windows.Forms.LinkLabel
        Me.cmdOk = New System.Windows.Forms.Button
        Me.cmdBuy = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrOne = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Красавец ;о)")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(104, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 48)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Программа для подготовки к печати ценников. В качестве данных использует файл пра" & _
            "йс-листа Excel"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(112, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Автор:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(112, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Версия: "
        '
        'lblVer
        '
        Me.lblVer.Location = New System.Drawing.Point(160, 80)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(136, 16)
        Me.lblVer.TabIndex = 5
        Me.lblVer.Text = "1.0.0.3"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(48, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Копия принадлежит:"
        '
        'lnkAutor
        '
        Me.lnkAutor.ActiveLinkColor = System.Drawing.Color.LightSteelBlue
        Me.lnkAutor.BackColor = System.Drawing.SystemColors.Control
        Me.lnkAutor.LinkColor = System.Drawing.Color.Navy
        Me.lnkAutor.Location = New System.Drawing.Point(160, 56)
        Me.lnkAutor.Name = "lnkAutor"
        Me.lnkAutor.Size = New System.Drawing.Size(136, 16)
        Me.lnkAutor.TabIndex = 28
        Me.lnkAutor.TabStop = True
        Me.lnkAutor.Text = "DevGroup"
        Me.ToolTip1.SetToolTip(Me.lnkAutor, "Посмотреть другие программы на сайте http://devgroup.example/")
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(224, 128)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(72, 24)
        Me.cmdOk.TabIndex = 30
        Me.cmdOk.Text = "ОК"
        '
        'cmdBuy
        '
        Me.cmdBuy.Location = New System.Drawing.Point(10, 128)
        Me.cmdBuy.Name = "cmdBuy"
        Me.cmdBuy.Size = New System.Drawing.Size(208, 24)
        Me.cmdBuy.TabIndex = 31
        Me.cmdBuy.Text = "Пожаловаться автору"
        Me.ToolTip1.SetToolTip(Me.cmdBuy, "Пожаловаться автору в гостевую")
        '
        'tmrOne
        '
        Me.tmrOne.Interval = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(164, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "НАРОДУ РОССИИ"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.cmdBuy
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(304, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdBuy)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.lnkAutor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblVer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TransparencyKey = System.Drawing.Color.White
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
