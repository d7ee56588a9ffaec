Imports ClassLibrary1.CustomersTableAdapters

''' <summary>
''' Runs against the SQL Server stand-in that the README's test command starts, through the
''' connection string of App.config.
''' </summary>
Public Class ContactsTableAdapterTests

    ''' <summary>
    ''' One adapter per test instance. All tests share the server table, so each one works on its
    ''' own uniquely named company.
    ''' </summary>
    Private ReadOnly adapter As New ContactsTableAdapter()

    Private Shared Function UniqueCompany() As String
        ' "Company " followed by the first 12 hex digits of a GUID, 20 characters in all.
        Return "Company " & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ' Adds a contact through Update(dataSet), as a caller holding the typed dataset does.
    Private Function AddContact(ByVal company As String) As Customers.ContactsRow
        Dim ds As New Customers()
        ' ContactID is not passed. After Update the row holds the server's ID and is Unchanged, as
        ' UpdateOfAnAddedRowBringsBackTheServerContactID checks.
        Dim row As Customers.ContactsRow = ds.Contacts.AddContactsRow("Customer", company, "Maria Anders", Nothing, Nothing, "Berlin", Nothing, Nothing, "Germany", Nothing, Nothing, Nothing, "http://example.com/", Nothing, New Byte() {1, 2, 3})
        ' Update returns the number of rows affected, so 1 means only this added row was written.
        Assert.Equal(1, adapter.Update(ds))
        Return row
    End Function

    Private Function ServerRow(ByVal contactID As Integer) As Customers.ContactsRow
        ' Reads the whole table on every call. It returns Nothing once the contact is gone, as the
        ' delete tests rely on.
        Return adapter.GetData().FindByContactID(contactID)
    End Function

    ' Update by values, the new values being the row's with another company name.
    Private Function UpdateCompany(ByVal row As Customers.ContactsRow, ByVal originalCompany As String, ByVal company As String) As Integer
        ' The first fifteen arguments are the new values. Then come ContactID and the thirteen
        ' original values that must still match the server row, and finally ContactID again. The
        ' result is the number of rows changed.
        Return adapter.Update("Customer", company, "Maria Anders", Nothing, Nothing, "Berlin", Nothing, Nothing, "Germany", Nothing, Nothing, Nothing, "http://example.com/", Nothing, New Byte() {1, 2, 3},
                              row.ContactID, "Customer", originalCompany, "Maria Anders", Nothing, Nothing, "Berlin", Nothing, Nothing, "Germany", Nothing, Nothing, Nothing, Nothing, row.ContactID)
    End Function

    <Fact>
    Public Sub FillAndGetDataReadEveryColumn()
        Dim company As String = UniqueCompany()
        Dim added As Customers.ContactsRow = AddContact(company)
        Dim ds As New Customers()
        ' A row is added locally before Fill. Afterwards the table must hold exactly the filled
        ' rows, so this row must not survive.
        ds.Contacts.AddContactsRow("Stale", "Not on the server", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Dim filled As Integer = adapter.Fill(ds.Contacts)

        Assert.Equal(adapter.GetData().Count, filled)
        Assert.Equal(filled, ds.Contacts.Count)
        Dim row As Customers.ContactsRow = ds.Contacts.FindByContactID(added.ContactID)
        Assert.Equal(company, row.CompanyName)
        Assert.Equal("http://example.com/", row.HomePage)
        Assert.Equal(New Byte() {1, 2, 3}, row.Photo)
        Assert.True(row.IsAddressNull())
        ' Rows loaded by Fill come back Unchanged, not Added.
        Assert.Equal(DataRowState.Unchanged, row.RowState)
    End Sub

    <Fact>
    Public Sub InsertAddsAContactAndRequiresACompanyName()
        Dim company As String = UniqueCompany()

        Assert.Equal(1, adapter.Insert(Nothing, company, "Roland Mendel", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        Dim row As Customers.ContactsRow = adapter.GetData().Cast(Of Customers.ContactsRow)().Single(Function(r) r.CompanyName = company)
        Assert.Equal("Roland Mendel", row.ContactName)
        Assert.True(row.IsContactTypeNull())
        ' A Nothing company name raises ArgumentNullException from Insert.
        Assert.Throws(Of ArgumentNullException)(Function() adapter.Insert(Nothing, Nothing, "Roland Mendel", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
    End Sub

    <Fact>
    Public Sub UpdateOfAnAddedRowBringsBackTheServerContactID()
        Dim company As String = UniqueCompany()

        Dim row As Customers.ContactsRow = AddContact(company)

        ' Update copies the server-generated ContactID back into the row and accepts its changes.
        Assert.True(row.ContactID > 0)
        Assert.Equal(DataRowState.Unchanged, row.RowState)
        Assert.Equal(company, ServerRow(row.ContactID).CompanyName)
    End Sub

    <Fact>
    Public Sub UpdateByValuesChangesAContactOnlyWhileTheOriginalValuesMatch()
        Dim company As String = UniqueCompany()
        Dim row As Customers.ContactsRow = AddContact(company)

        Assert.Equal(1, UpdateCompany(row, company, "Changed"))
        Assert.Equal("Changed", ServerRow(row.ContactID).CompanyName)
        ' The server now holds "Changed", so an original company of the old name matches no row.
        ' The call returns 0 and leaves the server unchanged.
        Assert.Equal(0, UpdateCompany(row, company, "Changed again"))
        Assert.Equal("Changed", ServerRow(row.ContactID).CompanyName)
    End Sub

    <Fact>
    Public Sub UpdateOfAChangedRowSavesItAndRaisesConcurrencyErrorWhenStale()
        Dim row As Customers.ContactsRow = AddContact(UniqueCompany())
        ' A second copy is read before the change, so its original values are the old ones.
        Dim stale As Customers.ContactsRow = ServerRow(row.ContactID)

        row.ContactTitle = "Owner"
        Assert.Equal(1, adapter.Update(row))
        Assert.Equal("Owner", ServerRow(row.ContactID).ContactTitle)
        stale.City = "Graz"
        ' After the first update, stale's originals no longer match the server row. Zero rows are
        ' affected, which Update reports as DBConcurrencyException, and City stays Berlin.
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(stale))
        Assert.Equal("Berlin", ServerRow(row.ContactID).City)
    End Sub

    <Fact>
    Public Sub DeleteByValuesDeletesAContactOnlyWhileTheOriginalValuesMatch()
        Dim company As String = UniqueCompany()
        Dim row As Customers.ContactsRow = AddContact(company)
        Dim id As Integer = row.ContactID

        ' A wrong original company makes the delete match nothing, so it returns 0 and the contact
        ' stays.
        Assert.Equal(0, adapter.Delete(id, "Customer", "Other company", "Maria Anders", Nothing, Nothing, "Berlin", Nothing, Nothing, "Germany", Nothing, Nothing, Nothing, Nothing))
        Assert.NotNull(ServerRow(id))
        Assert.Equal(1, adapter.Delete(id, "Customer", company, "Maria Anders", Nothing, Nothing, "Berlin", Nothing, Nothing, "Germany", Nothing, Nothing, Nothing, Nothing))
        Assert.Null(ServerRow(id))
    End Sub

    <Fact>
    Public Sub UpdateOfADeletedRowDeletesTheContact()
        Dim row As Customers.ContactsRow = AddContact(UniqueCompany())
        Dim id As Integer = row.ContactID

        row.Delete()
        ' Passing a row marked Deleted makes Update send a DELETE for that row.
        Assert.Equal(1, adapter.Update(New DataRow() {row}))
        Assert.Null(ServerRow(id))
    End Sub

End Class
