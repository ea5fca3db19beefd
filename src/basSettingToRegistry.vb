''' <summary>
''' Stores named text values with Visual Basic's SaveSetting and GetSetting, which keep them in the
''' current user's registry under the product name and one "Setting" section. Each key has a Save
''' and a Get routine that must use the same key text, and they can be called in any order. A key
''' that was never saved reads back as its default: empty text for most keys, "Verdana" for Font,
''' and Width 600, Column 2, Rows 5, Min 0 and Max 0, returned as text such as "600". The product
''' name is part of the storage path, so renaming the product leaves earlier values unread.
''' </summary>
Module basSettingToRegistry

    Public Sub SaveFilePrice(ByVal FilePrice As String)
        SaveSetting(Application.ProductName, "Setting", "FilePrice", FilePrice)
    End Sub

    Public Function GetFilePrice() As String
        Return GetSetting(Application.ProductName, "Setting", "FilePrice", "")
    End Function

    Public Sub SaveName(ByVal Name As String)
        SaveSetting(Application.ProductName, "Setting", "Name", Name)
    End Sub

    Public Function GetName() As String
        Return GetSetting(Application.ProductName, "Setting", "Name", "")
    End Function

    Public Sub SaveNameProduct(ByVal NameProduct As String)
        SaveSetting(Application.ProductName, "Setting", "NameProduct", NameProduct)
    End Sub

    Public Function GetNameProduct() As String
        Return GetSetting(Application.ProductName, "Setting", "NameProduct", "")
    End Function

    Public Sub SavePrice(ByVal Price As String)
        SaveSetting(Application.ProductName, "Setting", "Price", Price)
    End Sub

    Public Function GetPrice() As String
        Return GetSetting(Application.ProductName, "Setting", "Price", "")
    End Function

    Public Sub SaveProducer(ByVal Producer As String)
        SaveSetting(Application.ProductName, "Setting", "Producer", Producer)
    End Sub

    Public Function GetProducer() As String
        Return GetSetting(Application.ProductName, "Setting", "Producer", "")
    End Function

    Public Sub SaveId(ByVal Id As String)
        SaveSetting(Application.ProductName, "Setting", "Id", Id)
    End Sub

    Public Function GetId() As String
        Return GetSetting(Application.ProductName, "Setting", "Id", "")
    End Function

    Public Sub SaveComplete(ByVal Complete As String)
        SaveSetting(Application.ProductName, "Setting", "Complete", Complete)
    End Sub

    Public Function GetComplete() As String
        Return GetSetting(Application.ProductName, "Setting", "Complete", "")
    End Function

    Public Sub SaveCountry(ByVal Country As String)
        SaveSetting(Application.ProductName, "Setting", "Country", Country)
    End Sub

    Public Function GetCountry() As String
        Return GetSetting(Application.ProductName, "Setting", "Country", "")
    End Function

    Public Sub SaveTemplateFile(ByVal TemplateFile As String)
        SaveSetting(Application.ProductName, "Setting", "TemplateFile", TemplateFile)
    End Sub

    Public Function GetTemplateFile() As String
        Return GetSetting(Application.ProductName, "Setting", "TemplateFile", "")
    End Function

    Public Sub SaveFont(ByVal Font As String)
        SaveSetting(Application.ProductName, "Setting", "Font", Font)
    End Sub

    Public Function GetFont() As String
        Return GetSetting(Application.ProductName, "Setting", "Font", "Verdana")
    End Function

    Public Sub SaveWidth(ByVal Width As String)
        SaveSetting(Application.ProductName, "Setting", "Width", Width)
    End Sub

    Public Function GetWidth() As String
        Return GetSetting(Application.ProductName, "Setting", "Width", 600)
    End Function

    Public Sub SaveColumn(ByVal Column As String)
        SaveSetting(Application.ProductName, "Setting", "Column", Column)
    End Sub

    Public Function GetColumn() As String
        Return GetSetting(Application.ProductName, "Setting", "Column", 2)
    End Function

    Public Sub SaveRows(ByVal Rows As String)
        SaveSetting(Application.ProductName, "Setting", "Rows", Rows)
    End Sub

    Public Function GetRows() As String
        Return GetSetting(Application.ProductName, "Setting", "Rows", 5)
    End Function

    Public Sub SaveMin(ByVal Min As String)
        SaveSetting(Application.ProductName, "Setting", "Min", Min)
    End Sub

    Public Function GetMin() As String
        Return GetSetting(Application.ProductName, "Setting", "Min", 0)
    End Function

    Public Sub SaveMax(ByVal Max As String)
        SaveSetting(Application.ProductName, "Setting", "Max", Max)
    End Sub

    Public Function GetMax() As String
        Return GetSetting(Application.ProductName, "Setting", "Max", 0)
    End Function

End Module
