Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization

''' <summary>
''' Exercises the typed Customers dataset on its own, with no database: row lookup, null handling,
''' cloning and serialization.
''' </summary>
Public Class CustomersTests

    Private Shared Function AddContact(ByVal ds As Customers, ByVal company As String, ByVal contactName As String) As Customers.ContactsRow
        ' ContactID is not an argument; the table assigns it, and the first test checks that two
        ' rows get different IDs.
        Return ds.Contacts.AddContactsRow("Customer", company, contactName, Nothing, Nothing, "Berlin", Nothing, Nothing, "Germany", Nothing, Nothing, Nothing, Nothing, Nothing, New Byte() {1, 2, 3})
    End Function

    <Fact>
    Public Sub AddedRowsAreFoundByContactIDAndRemoved()
        Dim ds As New Customers()
        Dim actions As New List(Of DataRowAction)
        ' Records the action of each ContactsRowChanged event, so two adds must give exactly two
        ' Add entries.
        AddHandler ds.Contacts.ContactsRowChanged, Sub(sender, e) actions.Add(e.Action)
        Dim first As Customers.ContactsRow = AddContact(ds, "Alfreds Futterkiste", "Maria Anders")
        Dim second As Customers.ContactsRow = AddContact(ds, "Ernst Handel", "Roland Mendel")
        Dim firstID As Integer = first.ContactID

        Assert.Equal(New DataRowAction() {DataRowAction.Add, DataRowAction.Add}, actions.ToArray())
        Assert.NotEqual(firstID, second.ContactID)
        Assert.Same(second, ds.Contacts.FindByContactID(second.ContactID))
        ds.Contacts.RemoveContactsRow(first)
        Assert.Null(ds.Contacts.FindByContactID(firstID))
        Assert.Equal(1, ds.Contacts.Count)
        ' Clone copies the typed schema without any rows.
        Dim copy As Customers = CType(ds.Clone(), Customers)
        Assert.Equal(0, copy.Contacts.Count)
        Assert.Equal("Photo", copy.Contacts.PhotoColumn.ColumnName)
    End Sub

    <Fact>
    Public Sub ReadingANullColumnRaisesStrongTypingException()
        Dim row As Customers.ContactsRow = AddContact(New Customers(), "Alfreds Futterkiste", Nothing)

        Assert.True(row.IsContactNameNull())
        ' Reading a null column throws StrongTypingException, which is why the example checks
        ' IsContactNameNull before reading the name.
        Assert.Throws(Of StrongTypingException)(Function() row.ContactName)
        Assert.Throws(Of StrongTypingException)(Function() row.HomePage)
        row.ContactName = "Maria Anders"
        Assert.False(row.IsContactNameNull())
        Assert.Equal("Maria Anders", row.ContactName)
    End Sub

    <Fact>
    Public Sub BinarySerializationKeepsTheTypedTable()
        Dim ds As New Customers()
        AddContact(ds, "Alfreds Futterkiste", "Maria Anders")
        Dim stream As New MemoryStream()
        Dim formatter As New BinaryFormatter()
        formatter.Serialize(stream, ds)
        ' The stream must be rewound, or Deserialize would start reading at its end.
        stream.Position = 0

        AssertHoldsTheContact(CType(formatter.Deserialize(stream), Customers))
    End Sub

    <Fact>
    Public Sub XmlSerializationKeepsTheTypedTable()
        Dim ds As New Customers()
        AddContact(ds, "Alfreds Futterkiste", "Maria Anders")
        Dim serializer As New XmlSerializer(GetType(Customers))
        Dim writer As New StringWriter()
        serializer.Serialize(writer, ds)

        AssertHoldsTheContact(CType(serializer.Deserialize(New StringReader(writer.ToString())), Customers))
    End Sub

    Private Shared Sub AssertHoldsTheContact(ByVal copy As Customers)
        ' Both serialization paths must rebuild the typed table, point the Contacts property at
        ' that same table, and keep FindByContactID working.
        Assert.IsType(Of Customers.ContactsDataTable)(copy.Tables("Contacts"))
        Assert.Same(copy.Tables("Contacts"), copy.Contacts)
        Dim row As Customers.ContactsRow = copy.Contacts(0)
        Assert.Same(row, copy.Contacts.FindByContactID(row.ContactID))
        Assert.Equal("Alfreds Futterkiste", row.CompanyName)
        Assert.Equal(New Byte() {1, 2, 3}, row.Photo)
        Assert.True(row.IsAddressNull())
    End Sub

End Class
