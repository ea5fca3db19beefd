''' <summary>
''' Runs the forms as the program does, each test from no saved settings and no folders beside the
''' program.
''' </summary>
Public Class FormTests

    Public Sub New()
        Try
            ' The program's settings key, named by its Application.ProductName.
            DeleteSetting("Cennik")
        Catch ex As ArgumentException
        End Try
        For Each folder As String In {"\Ценники", "\Шаблоны"}
            If IO.Directory.Exists(Application.StartupPath & folder) Then IO.Directory.Delete(Application.StartupPath & folder, True)
        Next
    End Sub

    ''' <summary>
    ''' Runs the click while a timer hands the newest open window to answer every 50 ms; after 10
    ''' seconds it closes that window itself and returns False.
    ''' </summary>
    Private Shared Function Answer(ByVal click As Action, ByVal answerWindow As Action(Of Form)) As Boolean
        Dim ticks As Integer
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim window As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                       ticks += 1
                                       If ticks > 200 Then window.Close() Else answerWindow(window)
                                   End Sub
            timer.Start()
            click()
        End Using
        Return ticks <= 200
    End Function

    <Fact>
    Public Sub FirstRunLoadsDefaultsAndCreatesFolders()
        Using form As New frmMain
            form.Show()
            Assert.Equal("Vega Lab - Ценник (v. 1.0.0.3 )", form.Text)
            Assert.Equal({"Verdana", "Vega Lab Shop", "600", "2", "5"}, {form.txtFont.Text, form.txtName.Text, form.txtWidth.Text, form.txtCol.Text, form.txtRows.Text})
            Assert.Equal({0D, 0D}, {form.txtStartCount.Value, form.txtMaxCount.Value})
            Assert.True(IO.Directory.Exists(Application.StartupPath & "\Ценники"))
            Dim template As String = form.Controls("txtTemplateFiles").Text
            Assert.Equal(Application.StartupPath & "\Шаблоны\default.txt", template)
            Assert.Contains("ЦенаТовара", IO.File.ReadAllText(template))
            ' The user's own default template stays when the template dialog is cancelled.
            IO.File.WriteAllText(template, "<b>АртикулТовара</b>")
            form.Controls("txtTemplateFiles").Text = ""
            Assert.Equal("<b>АртикулТовара</b>", IO.File.ReadAllText(template))
        End Using
    End Sub

    <Fact>
    Public Sub TypedFieldsAreSavedOnCloseAndComeBack()
        Using form As New frmMain
            form.Show()
            form.txtName.Text = "Лавка"
            form.txtNameProduct.Text = "B"
            form.txtRows.Text = "3"
            form.txtMaxCount.Value = 9
            form.cmdCancel.PerformClick()
        End Using
        Using form As New frmMain
            form.Show()
            Assert.Equal({"Лавка", "B", "3", "9"}, {form.txtName.Text, form.txtNameProduct.Text, form.txtRows.Text, form.txtMaxCount.Value.ToString})
        End Using
    End Sub

    <Fact>
    Public Sub AboutBoxShowsItsVersionAndClosesAfterOk()
        Dim version As String = Nothing
        Using form As New frmMain
            form.Show()
            Assert.True(Answer(AddressOf form.mnuAbout.PerformClick,
                               Sub(window)
                                   Dim about As frmAbout = TryCast(window, frmAbout)
                                   If about IsNot Nothing AndAlso about.Opacity >= 1 Then
                                       version = about.lblVer.Text
                                       about.cmdOk.PerformClick()
                                   End If
                               End Sub))
        End Using
        Assert.Equal("1.0.0.3", version)
    End Sub

    <Fact>
    Public Sub GenerateWritesTheRowsThroughTheSavedTemplatePageByPage()
        Dim template As String = IO.Path.Combine(IO.Path.GetTempPath(), "Cennik tag.txt")
        IO.File.WriteAllText(template, "АртикулТовара|НаименованиеТовара|ЦенаТовара|ИзготовительТовара|НазваниеМагазина")
        SaveTemplateFile(template)
        Using form As New frmMain
            form.Show()
            Assert.Equal(template, form.Controls("txtTemplateFiles").Text)
            form.txtFilePrice.Text = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "price.xls")
            form.txtId.Text = "1"
            form.txtNameProduct.Text = "B"
            form.txtComplete.Text = "c"
            form.txtPrice.Text = "4"
            form.txtProducer.Text = "E"
            form.txtCountry.Text = "6"
            form.txtCol.Text = "2"
            form.txtRows.Text = "2"
            Dim d As Date = form.DateTimePicker1.Value.ToLongDateString
            Dim folder As String = Application.StartupPath & "\Ценники\" & d
            ' Clicks Сформировать; a message box it shows is noted and closed.
            Dim shown As String = Nothing
            Dim generate = Sub() Answer(AddressOf form.cmdFileCreate.PerformClick, Sub(window) If window IsNot form Then shown = window.Text : window.Close())
            ' Each page as the text of its grid cells.
            Dim pages = Function() Enumerable.Range(1, IO.Directory.GetFiles(folder).Length).Select(Function(page) Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(folder & "\" & page & ".htm"), "<td[^>]*>\s*(.*)\s*</td>").Cast(Of Text.RegularExpressions.Match).Select(Function(cell) cell.Groups(1).Value).ToArray()).ToArray()

            generate()
            ' Four tags a page; the last page gets one grid row, its spare cell empty. Row 4 has no
            ' article.
            Assert.Equal({New String() {"1001|Чайник 1 шт.|350.00 руб.|Изготовитель: Витязь Россия|Vega Lab Shop", "1002|Кружка 6 шт.|120.00 руб.||Vega Lab Shop",
                                        "|Ложка |45.00 руб.|Изготовитель: Мельхиор |Vega Lab Shop", "1004|Тарелка 12 шт.|99.00 руб.|Изготовитель:  Китай|Vega Lab Shop"},
                          New String() {"1005|Вилка 4 шт.|60.00 руб.|Изготовитель: Нева Россия|Vega Lab Shop", ""}}, pages())

            ' Rows from 2 to 4: with row 1 the header, the price list's rows 3 and 4; 0 columns are
            ' read as 1.
            form.txtStartCount.Value = 2
            form.txtMaxCount.Value = 4
            form.txtCol.Text = "0"
            generate()
            Assert.Equal({New String() {"1002|Кружка 6 шт.|120.00 руб.||Vega Lab Shop", "|Ложка |45.00 руб.|Изготовитель: Мельхиор |Vega Lab Shop"}}, pages())
            Assert.True(form.Visible)

            ' A start past the last row writes no page.
            form.txtStartCount.Value = 9
            generate()
            Assert.Empty(pages())
            Assert.Null(shown)

            ' During a run another click starts nothing, and closing the form stops the run and then
            ' closes it.
            Dim clicks As Integer
            AddHandler form.cmdFileCreate.Click, Sub() clicks += 1
            form.txtStartCount.Value = 2
            form.BeginInvoke(New Action(Sub()
                                            form.cmdFileCreate.PerformClick()
                                            form.Close()
                                        End Sub))
            form.cmdFileCreate.PerformClick()
            Assert.Equal(1, clicks)
            Assert.Equal({New String() {}}, pages())
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub GenerateWithoutAReadablePriceListShowsAnError()
        Dim caption As String = Nothing
        Using form As New frmMain
            form.Show()
            Dim answerError As Action(Of Form) = Sub(window)
                                                     If window IsNot form Then caption = window.Text : window.Close()
                                                 End Sub
            Assert.True(Answer(AddressOf form.cmdFileCreate.PerformClick, answerError))
            Assert.Equal("Формирование ценников", caption)
            Assert.Empty(IO.Directory.GetFileSystemEntries(Application.StartupPath & "\Ценники"))

            ' A price list that is no workbook.
            caption = Nothing
            form.txtFilePrice.Text = IO.Path.Combine(IO.Path.GetTempPath(), "Cennik price.xls")
            IO.File.WriteAllText(form.txtFilePrice.Text, "Артикул;Цена")
            Assert.True(Answer(AddressOf form.cmdFileCreate.PerformClick, answerError))
            Assert.Equal("Формирование ценников", caption)
            Assert.Equal(Cursors.Default, form.Cursor)
        End Using
    End Sub
End Class
