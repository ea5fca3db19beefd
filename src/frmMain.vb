''' <summary>
''' Turns rows of an Excel price list into printable HTML price tags, with one table of tags per
''' page file. frmMain_Load restores the saved paths and column settings and loads the tag template,
''' and frmMain_Closing writes them back. MakeFiles opens the workbook through Excel automation and
''' reads the configured columns for each row in the chosen range. It fills the template's
''' placeholder words, writes the pages into a folder named after the chosen date, then opens that
''' folder. The run loop calls Application.DoEvents, so the Stop button and closing the form act
''' through the shared stopProc and closeAfterRun flags, while the disabled Create button marks a
''' run in progress.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Excel instance created by MakeFiles for one run; the Finally block there quits it and sets
    ''' it back to Nothing, so it holds a value only during a run.
    ''' </summary>
    Private objExel As Excel.Application
    Private workBook As Excel.Workbook
    ''' <summary>
    ''' Active sheet of the opened price list; every cell read in MakeFiles goes through it.
    ''' </summary>
    Private objSheet As Excel.Worksheet
    ''' <summary>
    ''' Set by cmdStop_Click and by frmMain_Closing, and cleared at the start of MakeFiles; the
    ''' loops only see the change because they call Application.DoEvents.
    ''' </summary>
    Private stopProc As Boolean
    ''' <summary>
    ''' Template text loaded by OpenTemplateFile; MakeFiles copies it once per tag and replaces the
    ''' placeholder words in the copy, so the stored text stays unchanged between tags.
    ''' </summary>
    Private TemplateFileStr As String
    ''' <summary>
    ''' True while OpenTemplateFile runs, so its own writes to txtTemplateFiles.Text do not re-enter
    ''' it through the TextChanged handler.
    ''' </summary>
    Private isLoad As Boolean
    ''' <summary>
    ''' Set when the form is closed during a run; MakeFiles closes the form after the run ends, and
    ''' the settings are saved at that point.
    ''' </summary>
    Private closeAfterRun As Boolean
    ''' <summary>
    ''' Only checks that a path was entered; MakeFiles itself does nothing if that file does not
    ''' exist.
    ''' </summary>
    Private Sub cmdFileCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileCreate.Click
        If txtFilePrice.Text <> "" Then
            MakeFiles()
        Else : MessageBox.Show("Ошибка! Необходимо выбрать прайс-лист!", "Формирование ценников", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Creates the Ценники output folder before any run can need it, then fills each box from the
    ''' Get helpers.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IO.Directory.Exists(Application.StartupPath & "\Ценники") = False Then IO.Directory.CreateDirectory(Application.StartupPath & "\Ценники")
        Me.Text = "Vega Lab - Ценник (v. " & Application.ProductVersion & " )"
        ' A saved path is shown only if the file still exists; otherwise the box stays empty.
        Dim path As String = GetFilePrice()
        If IO.File.Exists(path) Then txtFilePrice.Text = path
        path = GetTemplateFile()
        If IO.File.Exists(path) Then txtTemplateFiles.Text = path
        ' Setting the text above already loads the template through TextChanged when a saved path
        ' exists; this call covers the case where the box stays empty, which falls back to
        ' default.txt.
        OpenTemplateFile()
        txtFont.Text = GetFont()
        txtName.Text = GetName()
        If txtName.Text = "" Then txtName.Text = "Vega Lab Shop"
        txtWidth.Text = GetWidth()
        txtCol.Text = GetColumn()
        txtRows.Text = GetRows()
        txtNameProduct.Text = GetNameProduct()
        txtPrice.Text = GetPrice()
        txtProducer.Text = GetProducer()
        txtId.Text = GetId()
        txtComplete.Text = GetComplete()
        txtCountry.Text = GetCountry()
        txtStartCount.Value = GetMin()
        txtMaxCount.Value = GetMax()
    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing during a run stops the run first; MakeFiles closes the form once the run has ended.
        If cmdFileCreate.Enabled = False Then stopProc = True : closeAfterRun = True : e.Cancel = True : Exit Sub
        ' Each value read in frmMain_Load is written back here, so the next start shows the same
        ' settings; this point is reached only when no run is active.
        SaveFilePrice(txtFilePrice.Text)
        SaveTemplateFile(txtTemplateFiles.Text)
        SaveFont(txtFont.Text)
        SaveName(txtName.Text)
        SaveNameProduct(txtNameProduct.Text)
        SavePrice(txtPrice.Text)
        SaveProducer(txtProducer.Text)
        SaveId(txtId.Text)
        SaveComplete(txtComplete.Text)
        SaveCountry(txtCountry.Text)
        SaveWidth(txtWidth.Text)
        SaveColumn(txtCol.Text)
        SaveRows(txtRows.Text)
        SaveMin(txtStartCount.Value)
        SaveMax(txtMaxCount.Value)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub lnkFilePrice_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFilePrice.LinkClicked
        OpenPrice()
    End Sub

    ''' <summary>
    ''' Shared by the link label and the menu item; cancelling the dialog clears the path, so
    ''' cmdFileCreate refuses to run until a file is picked again.
    ''' </summary>
    Private Sub OpenPrice()
        ofd.Filter = "Файлы Exel (*.xls)|*.xls"
        If txtFilePrice.Text = "" Then ofd.FileName = "*.xls" Else ofd.FileName = txtFilePrice.Text
        If ofd.ShowDialog() = DialogResult.OK Then txtFilePrice.Text = ofd.FileName Else txtFilePrice.Text = ""
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim objAbout As New frmAbout
        objAbout.ShowDialog()
    End Sub

    Private Sub txtFilePrice_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFilePrice.MouseMove
        ttHelp.SetToolTip(txtFilePrice, txtFilePrice.Text)
    End Sub

    ''' <summary>
    ''' Runs one export: reads the settings boxes, opens the price list in Excel and writes the tags
    ''' page by page, then closes Excel and restores the buttons and cursor in the Finally block.
    ''' </summary>
    Private Sub MakeFiles()
        Dim path As String
        Dim d As Date
        Dim count As Integer
        ' If the path does not exist, nothing is done apart from resetting the cursor at the end.
        If IO.File.Exists(txtFilePrice.Text) Then 'файл с прайс-листом
            cmdStop.Focus()
            Me.Cursor = Cursors.WaitCursor
            ' Kept off until the run ends, so a click let through by DoEvents below cannot start
            ' a second run inside this one.
            cmdFileCreate.Enabled = False
            stopProc = False
            Try
                ' d keeps only the date of the picker; it names the output folder and replaces
                ' ДатаПечати in every tag.
                d = DateTimePicker1.Value.ToLongDateString
                path = Application.StartupPath & "\Ценники\" & d 'папка с ценниками
                ' Running again for the same date deletes all files from the earlier run for that
                ' date before the new ones are written.
                If IO.Directory.Exists(path) Then IO.Directory.Delete(path, True) 'если папка существует, удаляем , потом заново создаём
                IO.Directory.CreateDirectory(path)
                Dim fontName As String = txtFont.Text 'шрифт ценника
                If fontName = "" Then fontName = "Comic Sans MS"
                Dim pageCount, j, rows, col, tagsOnPage, all, ColPercent, LastRow, TableWidth, StartCount, EndCount As Integer
                'pageCount - количество листов(файлов)
                'j - строка
                'rows - строк в таблице каркаса
                'col - колонок в таблице каркаса
                'tagsOnPage - всего ценников на листе(в файле)
                'all - всего ценников в прайсе
                'ColPercent - процент ширины колонки
                'LastRow - индекс последней строки
                'TableWidth - ширина таблицы, в которую вставляются ценники
                'StartCount - читать прайс начиная со строки
                'EndCount - заканчивая строкой 
                col = CInt(txtCol.Text) 'сколько колонок таблице каркаса
                ' The LostFocus handlers turn non-numeric text into 0. A count below 1 is read as 1.
                If col < 1 Then col = 1
                rows = CInt(txtRows.Text) 'сколько строк в таблице каркаса
                If rows < 1 Then rows = 1
                ' Example: 4 columns and 5 rows give 20 tags per page file.
                tagsOnPage = col * rows 'ценников на листе
                ' Integer division: 3 columns give 33 percent each, so the widths can sum to just
                ' under 100.
                ColPercent = 100 \ col 'процент на колонку для таблицы
                TableWidth = txtWidth.Text 'ширина таблицы
                StartCount = CInt(txtStartCount.Value) 'читать прайс-лист, начиная со строки 
                EndCount = CInt(txtMaxCount.Value) 'до строки 
                objExel = New Excel.Application
                objExel.Workbooks.Open(txtFilePrice.Text)
                objSheet = objExel.ActiveSheet
                ' Taken as the index of the last row to read.
                LastRow = objSheet.UsedRange.Rows.Count 'количество заполненных строк в прайсе
                If EndCount > LastRow Or EndCount = 0 Then EndCount = LastRow 'если 0 или больше всего строк в прайсе, до последней строки
                ' Cells are read at row count + StartCount, with count starting at 1, so lowering
                ' the end by one makes the last tag read the row EndCount held before this step.
                ' Example: 11 used rows and both limits 0 give EndCount 11, then 10, and
                ' StartCount 1, so all = 10 and rows 2 to 11 are read.
                EndCount = EndCount - 1
                If StartCount = 0 Then StartCount = 1 'если стартовая строка - 0 , то ставим 1
                ' StartCount rows are skipped before reading: with StartCount 3 and EndCount 10
                ' after the step above, all = 8 and rows 4 to 11 are read.
                all = EndCount - StartCount + 1 'всего ценников в прайсе
                pageCount = all \ tagsOnPage 'количество листов(файлов)
                ' Rounds the page count up. Example: all = 23 and tagsOnPage = 10 give 3 pages.
                If (all / tagsOnPage) > pageCount Then pageCount = pageCount + 1
                ' Equals all - 1, or 0 when the start row lies past the last row. Padding cells also
                ' step the bar, and ProgressBar stops at Maximum.
                prgTest.Maximum = Math.Max(EndCount - StartCount, 0)
                ' Each page goes to its own file, and the stop flag is checked before each one, so
                ' files already finished stay on disk.
                For page As Integer = 1 To pageCount
                    If stopProc = True Then Exit For 'стоп после формирования файла
                    ' Only the last page can hold fewer tags, so its row count is recomputed and
                    ' rounded up. Example: all = 23, 4 columns and 5 rows give 3 tags on page 2,
                    ' and 3 \ 4 = 0 with 0.75 > 0 gives 1 row.
                    If page = pageCount Then
                        Dim tagsOnLastPage As Integer = all - (page - 1) * tagsOnPage 'на последнем листе, пересчитывем ценников
                        rows = tagsOnLastPage \ col 'строк на последнем листе
                        If rows < tagsOnLastPage / col Then rows = rows + 1
                    End If
                    ' Files are named by page number, such as 1.htm and 2.htm, inside the date
                    ' folder.
                    Dim htmlFile As IO.StreamWriter = IO.File.CreateText(path & "\" & page & ".htm") 'файл
                    With htmlFile
                        .WriteLine("<html><head>")
                        .WriteLine("<meta http-equiv='Content-Type' content='text/html; charset=utf-8'>")
                        .WriteLine("<meta http-equiv='Content-Language' content='ru'>")
                        .WriteLine("<title>ЦЕННИКИ</title></head>")
                        .WriteLine("<body style='font-family: " & fontName & "; text-align: center'>")
                        .WriteLine("<table border='1' width='" & TableWidth & "' cellpadding='2' cellspacing='0' style='border-collapse: collapse; '>")
                        For j = 1 To rows
                            ' After a stop, the row and cell loops exit, but the closing tags
                            ' below are still written and the file is closed.
                            If stopProc = True Then Exit For 'прервать процесс
                            .WriteLine("<tr>")
                            For m As Integer = 1 To col
                                ' Lets the Stop button and form closing run here; cmdFileCreate
                                ' stays disabled, so no second run can start from inside this one.
                                Application.DoEvents()
                                If stopProc = True Then Exit For 'прервать процесс
                                ' count runs across all pages, so it is the 1-based index of the
                                ' tag in the whole run, not in the current page.
                                count = count + 1
                                .WriteLine("<td width='" & ColPercent & "%'>")
                                prgTest.PerformStep()
                                ' Cells past the last tag (count > all) on the last page get an
                                ' empty td, so the table stays rectangular.
                                If all >= count Then
                                    'поля ценника
                                    Dim strId As String = ""
                                    Dim strProducer As String = ""
                                    Dim strNameProduct As String = ""
                                    Dim strComplete As String = ""
                                    Dim strPrice As String = ""
                                    Dim strCountry As String = ""
                                    Dim tmp As String = ""
                                    Try
                                        ' Each field box holds either a column number 1 to 26,
                                        ' mapped to its letter, or text used as the column
                                        ' reference itself; an empty box leaves the field empty.
                                        ' Example: for sheet row 12, "3" reads C12 and "AB" reads
                                        ' AB12.
                                        Dim letter As String = ПолучитьБукву(txtId.Text) 'буква колонки
                                        If letter <> "" Then
                                            If txtId.Text <> "" Then strId = objSheet.Range(letter & (count + StartCount)).Value 'если это номер
                                        Else
                                            If txtId.Text <> "" Then strId = objSheet.Range(txtId.Text & (count + StartCount)).Value 'если это буква
                                        End If
                                        letter = ПолучитьБукву(txtProducer.Text)
                                        If letter <> "" Then
                                            If txtProducer.Text <> "" Then strProducer = objSheet.Range(letter & (count + StartCount)).Value
                                        Else
                                            If txtProducer.Text <> "" Then strProducer = objSheet.Range(txtProducer.Text & (count + StartCount)).Value
                                        End If
                                        letter = ПолучитьБукву(txtNameProduct.Text)
                                        If letter <> "" Then
                                            If txtNameProduct.Text <> "" Then strNameProduct = objSheet.Range(letter & (count + StartCount)).Value
                                        Else
                                            If txtNameProduct.Text <> "" Then strNameProduct = objSheet.Range(txtNameProduct.Text & (count + StartCount)).Value
                                        End If
                                        letter = ПолучитьБукву(txtComplete.Text)
                                        If letter <> "" Then
                                            If txtComplete.Text <> "" Then strComplete = objSheet.Range(letter & (count + StartCount)).Value
                                        Else
                                            If txtComplete.Text <> "" Then strComplete = objSheet.Range(txtComplete.Text & (count + StartCount)).Value
                                        End If
                                        letter = ПолучитьБукву(txtPrice.Text)
                                        If letter <> "" Then
                                            If txtPrice.Text <> "" Then strPrice = objSheet.Range(letter & (count + StartCount)).Value
                                        Else
                                            If txtPrice.Text <> "" Then strPrice = objSheet.Range(txtPrice.Text & (count + StartCount)).Value
                                        End If
                                        letter = ПолучитьБукву(txtCountry.Text)
                                        If letter <> "" Then
                                            If txtCountry.Text <> "" Then strCountry = objSheet.Range(letter & (count + StartCount)).Value
                                        Else
                                            If txtCountry.Text <> "" Then strCountry = objSheet.Range(txtCountry.Text & (count + StartCount)).Value
                                        End If
                                        ' Each Replace below changes every occurrence of its
                                        ' placeholder word in the copy.
                                        tmp = TemplateFileStr

                                        tmp = tmp.Replace("НазваниеМагазина", txtName.Text)
                                        tmp = tmp.Replace("ДатаПечати", d)
                                        tmp = tmp.Replace("АртикулТовара", strId)
                                        ' Name and completion are joined with a space, so an empty
                                        ' completion leaves a trailing space.
                                        tmp = tmp.Replace("НаименованиеТовара", String.Concat(strNameProduct, " ", strComplete))
                                        ' Example: a cell value of 150 gives "150.00 руб.".
                                        tmp = tmp.Replace("ЦенаТовара", String.Concat(strPrice, ".00 руб."))
                                        ' The maker line appears only when producer or country has
                                        ' text; otherwise the placeholder is removed.
                                        If strProducer <> "" Or strCountry <> "" Then
                                            tmp = tmp.Replace("ИзготовительТовара", "Изготовитель: " & strProducer & " " & strCountry)
                                        Else
                                            tmp = tmp.Replace("ИзготовительТовара", "")
                                        End If

                                        ' Written only if every read and replace above succeeded;
                                        ' on any failure the Catch below leaves this cell empty
                                        ' and the run goes on.
                                        .WriteLine(tmp)
                                    Catch ex As Exception
                                    End Try
                                End If
                                .WriteLine("</td>")
                            Next
                            .WriteLine("</tr>")
                        Next
                        .WriteLine("</table>")
                        .WriteLine("</body></html>")
                        .Flush()
                        .Close()
                    End With
                Next
            Catch ex As Exception
                ' Errors from the folder, the workbook or a page file end the run; Exit Sub skips
                ' opening the folder, but the Finally block still runs first.
                MessageBox.Show("Ошибка! " & ex.Message, "Формирование ценников", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Finally
                ' Runs on success, stop and error alike, so Excel is quit and the Create button is
                ' enabled again in each case.
                prgTest.Value = 0
                If Not (objExel Is Nothing) Then 'закрыть Ексель
                    Try
                        ' Turning alerts off keeps Quit from waiting on a prompt about the opened
                        ' workbook.
                        objExel.DisplayAlerts = False
                        objExel.Quit()
                        objExel = Nothing
                    Catch ex As Exception
                    End Try
                End If
                Me.Cursor = Cursors.Default
                cmdFileCreate.Enabled = True
            End Try
            Try
                ' Opens the date folder in the shell, also after a stop, showing the pages written
                ' so far.
                Process.Start(path) 'открыть папку с файлами
            Catch ex As Exception
            End Try
            ' The close comes after the run has fully ended; cmdFileCreate is enabled again, so
            ' frmMain_Closing now saves the settings instead of cancelling.
            If closeAfterRun Then Me.Close()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Maps the column numbers "1" to "26" to the letters A to Z, for example "3" to "C"; any other
    ''' text, such as "27" or a letter, returns "" and the caller uses the text as typed.
    ''' </summary>
    Private Function ПолучитьБукву(ByVal Номер As String) As String
        Select Case Номер 'получить букву по номеру колонки, а то Ексель глючит ;)
            Case "1"
                Return "A"
            Case "2"
                Return "B"
            Case "3"
                Return "C"
            Case "4"
                Return "D"
            Case "5"
                Return "E"
            Case "6"
                Return "F"
            Case "7"
                Return "G"
            Case "8"
                Return "H"
            Case "9"
                Return "I"
            Case "10"
                Return "J"
            Case "11"
                Return "K"
            Case "12"
                Return "L"
            Case "13"
                Return "M"
            Case "14"
                Return "N"
            Case "15"
                Return "O"
            Case "16"
                Return "P"
            Case "17"
                Return "Q"
            Case "18"
                Return "R"
            Case "19"
                Return "S"
            Case "20"
                Return "T"
            Case "21"
                Return "U"
            Case "22"
                Return "V"
            Case "23"
                Return "W"
            Case "24"
                Return "X"
            Case "25"
                Return "Y"
            Case "26"
                Return "Z"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Only sets the flag; the run stops at the next check in MakeFiles, which still finishes the
    ''' current file.
    ''' </summary>
    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        stopProc = True
    End Sub

    ''' <summary>
    ''' Loads the template text into TemplateFileStr. If the saved path is missing, default.txt in the
    ''' Шаблоны folder is used, and created first if it is missing too.
    ''' </summary>
    Private Sub OpenTemplateFile()
        ' Set before any write to txtTemplateFiles.Text below.
        isLoad = True
        Try
            Dim path As String = txtTemplateFiles.Text
            Dim sr As IO.StreamReader 'файл шаблона
            If IO.File.Exists(path) Then
                sr = IO.File.OpenText(path)
            Else 'если сохраненный файл не существует открываем шаблон по умолчанию
                Dim templateFolder As String = Application.StartupPath & "\Шаблоны"
                If IO.Directory.Exists(templateFolder) = False Then IO.Directory.CreateDirectory(templateFolder) 'если папка Шаблоны не существует создаем её
                path = templateFolder & "\default.txt" 'открываем стандартный файл шаблона 
                If IO.File.Exists(path) = False Then CreateTemplateFile(path)
                ' Without the isLoad guard, this write would re-enter this method through
                ' TextChanged.
                txtTemplateFiles.Text = path
                ' If default.txt could not be created, the path is cleared and TemplateFileStr
                ' keeps its previous value; isLoad is reset here because Exit Sub skips the reset
                ' at the end.
                If IO.File.Exists(path) Then sr = IO.File.OpenText(path) Else txtTemplateFiles.Text = "" : isLoad = False : Exit Sub
            End If
            TemplateFileStr = sr.ReadToEnd() 'переменная для текста шаблона
            sr.Close()
        Catch ex As Exception
            ' On a read failure, TemplateFileStr likewise keeps its previous value.
            MessageBox.Show("Ошибка! " & ex.Message, "Открытие шаблона", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        isLoad = False
    End Sub

    ''' <summary>
    ''' Writes the default template as an HTML table fragment rather than a whole page, since
    ''' MakeFiles places it inside each td; each placeholder word sits on its own line for the
    ''' replacements in MakeFiles to find.
    ''' </summary>
    Private Sub CreateTemplateFile(ByVal strPath As String)
        Try
            Dim sw As IO.StreamWriter = IO.File.CreateText(strPath)
            With sw
                .WriteLine("<table border='0' width='100%' style='border-style: solid; border-width: 2px; text-align:center'>")
                .WriteLine("<tr>")
                .WriteLine("<td width='70%' rowspan='2' style='font-weight: bold'>")
                .WriteLine("НазваниеМагазина")
                .WriteLine("</td>")
                .WriteLine("<td width='30%' style='font-size: 10px'>")
                .WriteLine("ДатаПечати")
                .WriteLine("</td>")
                .WriteLine("</tr>")
                .WriteLine("<tr>")
                .WriteLine("<td width='30%' style='font-size: 10px'>")
                .WriteLine("АртикулТовара")
                .WriteLine("</td>")
                .WriteLine("</tr>")
                .WriteLine("<tr>")
                .WriteLine("<td colspan='2' style='font-size: 10pt; text-decoration:underline; font-weight:bold'>")
                .WriteLine("НаименованиеТовара")
                .WriteLine("</td>")
                .WriteLine("</tr>")
                .WriteLine("<tr>")
                .WriteLine("<td colspan='2' valign='bottom' style='font-size: 24pt; font-weight: bold'>")
                .WriteLine("ЦенаТовара")
                .WriteLine("</td>")
                .WriteLine("</tr>")
                .WriteLine("<tr>")
                .WriteLine("<td style='font-size: 10px; ' width='70%'>")
                .WriteLine("ИзготовительТовара")
                .WriteLine("</td>")
                .WriteLine("<td style='font-size: 10px; text-align:left' width='30%'>")
                .WriteLine("отв.")
                .WriteLine("</td>")
                .WriteLine("</tr>")
                .WriteLine("</table>")

                .Flush()
                .Close()
            End With
        Catch ex As Exception
            ' Errors are only reported; OpenTemplateFile checks afterwards whether the file
            ' exists.
            MessageBox.Show("Ошибка! " & ex.Message, "Создание шаблона", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the path raises TextChanged, which reloads the template; cancelling clears the
    ''' path, and the reload then falls back to default.txt.
    ''' </summary>
    Private Sub lnkTemplateFile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTemplateFile.LinkClicked
        ofd.Filter = "Текстовые файлы (*.txt)|*.txt"
        If txtTemplateFiles.Text = "" Then ofd.FileName = Application.StartupPath & "\Шаблоны\default.txt" Else ofd.FileName = txtTemplateFiles.Text
        If ofd.ShowDialog() = DialogResult.OK Then txtTemplateFiles.Text = ofd.FileName Else txtTemplateFiles.Text = ""
    End Sub

    Private Sub lnkFont_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFont.LinkClicked
        ' Only the font family name is kept; the size and style chosen in the dialog are dropped,
        ' since only the name goes into the page's font-family.
        If fntDial.ShowDialog() = DialogResult.OK Then txtFont.Text = fntDial.Font.Name
    End Sub

    Private Sub txtCol_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCol.LostFocus
        ' Val reads a leading number and gives 0 for text without one, for example "12abc" gives
        ' 12 and "abc" gives 0; MakeFiles then raises 0 to 1.
        txtCol.Text = Val(txtCol.Text)
    End Sub

    Private Sub txtWidth_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWidth.LostFocus
        ' Width has no such raise in MakeFiles; a 0 is written into the table width attribute as
        ' it is.
        txtWidth.Text = Val(txtWidth.Text)
    End Sub

    Private Sub txtRows_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRows.LostFocus
        txtRows.Text = Val(txtRows.Text)
    End Sub

    Private Sub txtTemplateFile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTemplateFiles.MouseMove
        ttHelp.SetToolTip(txtTemplateFiles, txtTemplateFiles.Text)
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        MessageBox.Show("В настоящий момент справка отсутствует! Программа настолько проста, что я надеюсь вы разберетесь и без неё :о)" & vbNewLine & _
                        vbNewLine & "1. Название колонок можно вводить буквами и цифрами. Количество колонок до 26." & vbNewLine & _
                        "2. Все поля можно не заполнять (например не нужно поле Цена ;). Каждое поле имеет подсказку." & vbNewLine & _
                        "3. В папке с программой есть папка Шаблоны, в ней файл default.txt. Это таблица в формате HTML.Редактируйте его для " & _
                        "изменения размеров, вида ценников. Если что-то не получилось - просто удалите его. При следующем запуске программы, " & _
                        "будет создан новый." & vbNewLine & "4. Ценники сохраняются в папке Ценники, создаваемой в папке спрограммой. Формат HTML. " & _
                        "Печатать ценники из браузера." & vbNewLine & vbNewLine & _
                        "Если что-то не устраивает или есть предложения пишите на сайте http://vega-lab.example/", "Программа Ценник", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub txtTemplateFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTemplateFiles.TextChanged
        ' Every change of the path reloads the template, except changes made by OpenTemplateFile
        ' itself while isLoad is true.
        If isLoad = False Then OpenTemplateFile()
    End Sub

    ''' <summary>
    ''' Same action as the price-list link label.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        OpenPrice()
    End Sub
End Class
