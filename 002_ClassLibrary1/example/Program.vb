Imports ClassLibrary1
Imports ClassLibrary1.CustomersTableAdapters

''' <summary>
''' Example for ClassLibrary1: lists, adds, changes and deletes contacts in dbo.Contacts through
''' ContactsTableAdapter, which reads its connection string from App.config.
''' </summary>
Module Program

    ''' <summary>
    ''' The exit code is 0 on success, 1 when the given contact ID is not found, and 2 for an
    ''' unknown verb or the wrong argument count.
    ''' </summary>
    Function Main(ByVal args() As String) As Integer
        Dim adapter As New ContactsTableAdapter()
        Dim verb As String = If(args.Length > 0, args(0), "")
        If verb = "list" Then
            For Each contact As Customers.ContactsRow In adapter.GetData()
                Console.WriteLine("{0}  {1}  {2}", contact.ContactID, contact.CompanyName, If(contact.IsContactNameNull(), "", contact.ContactName))
            Next
        ElseIf verb = "add" AndAlso args.Length = 3 Then
            ' Insert takes all fifteen column values in order. Only company and contact name are
            ' supplied; every other column is passed as Nothing.
            adapter.Insert(Nothing, args(1), args(2), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            Console.WriteLine("Added {0} ({1}).", args(1), args(2))
        ElseIf (verb = "change" AndAlso args.Length = 3) OrElse (verb = "delete" AndAlso args.Length = 2) Then
            ' Loads every contact and finds the row by key. CInt throws if the ID argument is not
            ' numeric.
            Dim contacts As New Customers.ContactsDataTable()
            adapter.Fill(contacts)
            Dim contact As Customers.ContactsRow = contacts.FindByContactID(CInt(args(1)))
            If contact Is Nothing Then
                Console.WriteLine("No contact {0}.", args(1))
                Return 1
            End If
            ' Delete only marks the row as Deleted. Update then sends a DELETE for it, or an
            ' UPDATE for a changed company name.
            If verb = "change" Then contact.CompanyName = args(2) Else contact.Delete()
            adapter.Update(contact)
            Console.WriteLine(If(verb = "change", "Changed contact {0}.", "Deleted contact {0}."), args(1))
        Else
            Console.WriteLine("Usage: ClassLibrary1Example.exe list | add COMPANY CONTACT | change ID COMPANY | delete ID")
            Return 2
        End If
        Return 0
    End Function

End Module
