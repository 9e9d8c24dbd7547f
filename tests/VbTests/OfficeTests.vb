Imports Cyrimex

''' <summary>
''' The Office host jobs through their stand-ins (stubs/Excel): the grid export to Excel, and the
''' reports' export as Excel 2003 XML.
''' </summary>
Public Class OfficeTests

    <Fact>
    Public Sub GridIsExportedToAnExcelWorkbook()
        Dim file As String = Path.Combine(Path.GetTempPath(), "export" & Guid.NewGuid().ToString("N") & ".xls")
        Using dgv As New DataGridView
            dgv.AllowUserToAddRows = False
            dgv.Columns.Add("Code", "کد")
            dgv.Columns.Add("Id", "ردیف")
            dgv.Columns.Add("CuName", "نام")
            dgv.Rows.Add("0912", 7, "علی رضایی")
            dgv.Rows.Add("0044", 8, "رضا")
            dgv.Columns("Id").Visible = False
            Try
                ExportToExcel2(file, dgv)
                ' Read back through the program's own Excel import (Jet's Excel 8.0 reader): the
                ' header row names the columns, the hidden one is left out, codes keep their zeros.
                Dim dt As DataTable = ExcelFileToDataTable(file)
                Assert.Equal(2, dt.Rows.Count)
                Assert.Equal({"0912", "علی رضایی"}, dt.Rows(0).ItemArray.Select(Function(v) v.ToString()))
                Assert.Equal({"0044", "رضا"}, dt.Rows(1).ItemArray.Select(Function(v) v.ToString()))
            Finally
                IO.File.Delete(file)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub GridIsExportedAsSpreadsheetXml()
        Dim file As String = Path.Combine(Path.GetTempPath(), "export" & Guid.NewGuid().ToString("N") & ".xls")
        Using dgv As New DataGridView
            dgv.AllowUserToAddRows = False
            dgv.Columns.Add("Name", "نام <کالا>")
            dgv.Rows.Add("پیچ & مهره")
            dgv.Rows.Add("واشر")
            Try
                ExportToExcel(file, dgv)
                ' An XML parser reads it (the style's font included) and finds the header and both rows.
                Dim doc As New Xml.XmlDocument
                doc.Load(file)
                Dim ns As New Xml.XmlNamespaceManager(doc.NameTable)
                ns.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
                Assert.Equal({"نام <کالا>", "پیچ & مهره", "واشر"}, doc.SelectNodes("//ss:Row", ns).Cast(Of Xml.XmlNode).Select(Function(r) r.InnerText.Trim()))
            Finally
                IO.File.Delete(file)
            End Try
        End Using
    End Sub
End Class
