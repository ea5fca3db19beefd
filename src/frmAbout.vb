Public Class frmAbout
    ''' <summary>
    ''' Fade direction flag: False while fading in. It is set True once the form is fully opaque, so
    ''' later timer ticks fade it out and close it.
    ''' </summary>
    Dim isLoad As Boolean = False

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent().

    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start fully transparent so the timer can fade the form in from 0.
        Opacity = 0
        lblVer.Text = Application.ProductVersion
        Application.DoEvents()
        tmrOne.Enabled = True
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' This only restarts the timer. Once isLoad is True, ticks lower Opacity until the form
        ' closes. A click during the fade-in does not shorten it.
        tmrOne.Enabled = True
    End Sub

    Private Sub cmdBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuy.Click
        ' Any error from launching the link is swallowed, so the dialog stays open.
        Try
            System.Diagnostics.Process.Start("http://guestbook.devgroup.example/")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lnkName_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("mailto:devgroup@mail.example?subject=Я хочу приобрести программу Ценник")
    End Sub

    Private Sub lnkAutor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAutor.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://devgroup.example/")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tmrOne_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOne.Tick
        If Not isLoad Then
            ' Each tick adds 0.01, so fading from 0 to 1 takes about 100 ticks.
            Opacity = Opacity + 0.01
            If Opacity >= 1 Then
                tmrOne.Enabled = False
                isLoad = True
            End If
        Else
            ' Fade-out mirrors the fade-in, and the form closes only after Opacity reaches 0.
            Opacity = Opacity - 0.01
            If Opacity <= 0 Then
                tmrOne.Enabled = False
                Me.Close()
            End If
        End If
    End Sub
End Class
