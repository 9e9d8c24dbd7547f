Imports System.Data.OleDb
Imports Cyrimex

''' <summary>
''' The invoice database through TMAccess and Module1, on copies of the Billins.mdb built beside
''' Cyrimex.exe; the customer import reads an .xls workbook.
''' </summary>
Public Class JetDatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary folder with a random suffix, so no two tests ever
    ''' open the same database file.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "jetdb" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' AddF names the database that TMAccess and the module functions below work on, so it points
    ''' at the fresh copy before any test body runs.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Folder)
        AddF = Path.Combine(Folder, "Invoice.mdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Billins.mdb"), AddF)
    End Sub

    ''' <summary>
    ''' The recursive delete removes the database copy and anything a test copied beside it, such as
    ''' the renamed workbook.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub NewDatabaseIsCurrentAndGivesAutonumbers()
        ' The freshly built copy already passes the check, with nothing to upgrade.
        Assert.True(IsCurrentDatabaseValid())
        Dim tm As New TMAccess
        Assert.Equal(1, tm.FillDataTable("select Top 1 * From Prices").Rows.Count)
        Dim sql As String = "Insert Into Customer (CuName, CellPhone) values (@CuName, @CellPhone)"
        ' ExecuteScalar on an insert yields the new autonumber: 1 for the first customer and 2 for
        ' the second, since the copied table starts empty.
        Assert.Equal(1, tm.ExecuteScalar(sql, New OleDbParameter("@CuName", "علی"), New OleDbParameter("@CellPhone", "09121234567")))
        Assert.Equal(2, tm.ExecuteScalar(sql, New OleDbParameter("@CuName", "رضا"), New OleDbParameter("@CellPhone", "09121234567")))
        ' Both customers share one phone number, and it comes back once, so duplicate numbers are
        ' collapsed.
        Assert.Equal({"09121234567"}, GetCustomersCellPhoneNumber())
    End Sub

    <Fact>
    Public Sub DatabaseOfTheOldestLayoutIsUpgraded()
        Dim tm As New TMAccess
        ' The layout before versions: Billins.mdb without what the upgrade adds or no code creates.
        For Each sql As String In {"DROP TABLE DataBaseVersion", "DROP TABLE Messages", "DROP TABLE AutoMessages", "DROP TABLE AutoResponds",
                                   "DROP TABLE Unsubscribe", "DROP TABLE CustomerList", "ALTER TABLE Stuff DROP COLUMN StuffCode",
                                   "ALTER TABLE Customer DROP COLUMN RegNo", "ALTER TABLE Customer DROP COLUMN Comment", "ALTER TABLE Customer DROP COLUMN ListId",
                                   "ALTER TABLE Bills DROP COLUMN FactorType", "ALTER TABLE Bills DROP COLUMN FactorNo", "ALTER TABLE Bills DROP COLUMN RegNo",
                                   "ALTER TABLE BillRows DROP COLUMN Priority", "ALTER TABLE BillRows DROP COLUMN StuffCode", "ALTER TABLE Prices DROP COLUMN DivertMSGNo"}
            ' Each statement runs on its own, as Jet takes one DDL command at a time.
            tm.ExecuteNoneQuery(sql)
        Next
        For Each column As String In {"PreFactorHeader", "AutoBackUp", "AutoBackUpAddress", "StartNo", "RegNo2", "ColorNo", "SeparateLine", "CodeActive"}
            tm.ExecuteNoneQuery("ALTER TABLE Prices DROP COLUMN " & column)
        Next
        ' The bill is inserted after FactorNo and FactorType are gone, so any value it holds
        ' afterwards comes from the upgrade.
        tm.ExecuteNoneQuery("Insert Into Bills (CuName) values (@CuName)", New OleDbParameter("@CuName", "علی"))
        tm.ExecuteNoneQuery("Insert Into BillRows (BNo, Det) values (1, 'کالا')")

        ' The check upgrades the outdated file in place and still reports it as valid.
        Assert.True(IsCurrentDatabaseValid())

        Assert.Equal("4.4", tm.FillDataTable("Select * from DataBaseVersion").Rows(0).Item(1))
        Dim bill As DataRow = tm.FillDataTable("Select * from Bills").Rows(0)
        Assert.Equal(1, bill("FactorNo"))
        Assert.Equal(0, CInt(bill("FactorType")))
        Assert.Equal(1, tm.FillDataTable("Select * from BillRows").Rows(0)("Priority"))
        Assert.Equal("پیش فاکتور", tm.FillDataTable("Select * from Prices").Rows(0)("PreFactorHeader"))
        Assert.True(tm.CheckTableExist("AutoResponds"))
        ' The cross join only parses if those tables and ListId columns exist; the rows are empty
        ' because the upgrade leaves the new tables unfilled.
        Assert.Empty(tm.FillDataTable("Select Title, Customer.ListId, AutoResponds.ListId From CustomerList, Customer, AutoResponds").Rows)
        ' A second check on the upgraded file passes again, without a further upgrade.
        Assert.True(IsCurrentDatabaseValid())
    End Sub

    <Fact>
    Public Sub ExcelSheetIsReadWithoutItsHeaderRow()
        Dim workbook As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Customers.xls")
        Dim dt As DataTable = ExcelFileToDataTable(workbook)
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal(3, dt.Columns.Count)
        Assert.Equal("علی رضایی", dt.Rows(0)("name0"))
        ' The columns are read as name0, name1 and name2, and the header row is not among the two
        ' data rows.
        Assert.Equal("09351112233", dt.Rows(1)("name2"))
        ' Jet 4.0 has no Excel 12.0 reader: an .xlsx gives an empty table.
        File.Copy(workbook, Path.Combine(Folder, "Customers.xlsx"))
        ' The copy still holds the .xls bytes; only its extension changes.
        Assert.Equal(0, ExcelFileToDataTable(Path.Combine(Folder, "Customers.xlsx")).Rows.Count)
    End Sub
End Class
