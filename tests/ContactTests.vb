Imports Xunit
Imports Solomon.Kernel

' XC16500: a customer's collection contacts and the address each points to.
<Collection("Screens")>
Public Class ContactTests

    Private Function NewContact(contact As String, Optional customer As String = "C001") As XC16500.Form1
        ' The customer goes in before the contact; a contact ID not yet stored gives a new contact
        ' to fill.
        Dim form As XC16500.Form1 = Open(Of XC16500.Form1)()
        Type(form, "cCustID", customer)
        Type(form, "cContactID", contact)
        Return form
    End Function

    <Fact>
    Public Sub ShipToAddressFillsTheContactAndSaveWritesIt()
        Dim form As XC16500.Form1 = NewContact("DOCK")
        Type(form, "cAddressType", "Ship To")
        ' Ship To enables the address ID and renames the add button to match the type.
        Assert.True(Run(Function() form.cAddrID.Enabled))
        Assert.Equal("Add Ship To Address", Value(form, "cmbAdd"))
        Type(form, "cAddrID", "MAIN")
        ' Choosing MAIN fills the name from the ship-to address and shows its first line and
        ' e-mail in labels.
        Assert.Equal("Acme Supply Co Warehouse", Value(form, "cName"))
        Assert.Equal("200 Industrial Drive", Value(form, "lblAddr1"))
        Assert.Equal("dock@acme.example", Value(form, "lblEmail"))
        Press(form, "Save")
        ' Save stores the address type as its code ST, not the text shown in the box.
        Assert.Equal({"ST", "MAIN", "Acme Supply Co Warehouse"}, Rows("select addresstype, addrid, name from xnotecontact where custid = 'C001' and contactid = 'DOCK'")(0))
        Close(form)
    End Sub

    <Fact>
    Public Sub BillToComesFromTheCustomerAndItsExtension()
        Dim form As XC16500.Form1 = NewContact("AP")
        Type(form, "cAddressType", "Bill To")
        ' Bill To takes no address ID: the field is disabled, the add button hidden, and name,
        ' address and e-mail come from the customer.
        Assert.False(Run(Function() form.cAddrID.Enabled))
        Assert.False(Run(Function() form.cmbAdd.Visible))
        Assert.Equal("Acme Supply Co", Value(form, "cName"))
        Assert.Equal("PO Box 100", Value(form, "lblAddr1"))
        Assert.Equal("ap@acme.example", Value(form, "lblEmail"))
        ' The button is hidden for Bill To; its click still reaches the handler.
        Choose(form, "cmbAdd")
        ' For Bill To the handler only shows a message.
        Assert.Contains("not implemeneted for Address Type of Bill To", Answer("OK"))
        Close(form)
    End Sub

    <Fact>
    Public Sub SharedAndOrderManagementAddressesAndAnUnknownOne()
        Dim form As XC16500.Form1 = NewContact("LISA")
        ' With the default address type, A001 is found and fills the name and e-mail.
        Type(form, "cAddrID", "A001")
        Assert.Equal("Northside Collections", Value(form, "cName"))
        Assert.Equal("lisa.north@northside.example", Value(form, "lblEmail"))
        Type(form, "cAddrID", "ZZZ")
        Assert.Contains("ZZZ", Answer("OK"))
        ' An unknown address is refused with its ID in the message, and the labels keep A001's
        ' values.
        Assert.Equal("lisa.north@northside.example", Value(form, "lblEmail"))
        Run(Sub() form.cAddrID.Text = "A001")
        Type(form, "cAddressType", "Order Management Contact")
        ' Switching the type clears the e-mail label, even though the field still reads A001.
        Assert.Equal("", Value(form, "lblEmail"))
        Type(form, "cAddrID", "JOHN")
        ' Under this type, the same field takes JOHN and fills the name and e-mail from it.
        Assert.Equal("John Carter", Value(form, "cName"))
        Assert.Equal("john.carter@acme.example", Value(form, "lblEmail"))
        Close(form)
    End Sub

    <Fact>
    Public Sub StartedWithCustomerAndContactLoadsThemAndNewClearsTheLabels()
        Rows("insert into xnotecontact (custid, contactid, addresstype, addrid, name) values ('C002', 'STORE', 'ST', 'MAIN', 'Baker Store') returning 1")
        ' The screen is started with the customer and contact joined by PRMSEP, as the collections
        ' screen hands them over, and it loads the contact without any typing.
        Dim form As XC16500.Form1 = Open(Of XC16500.Form1)("C002" & VBTools.PRMSEP & "STORE")
        Assert.Equal("Baker Store", Value(form, "cName"))
        ' The address line is C002's MAIN, not C001's, so the address is looked up for each
        ' customer.
        Assert.Equal("25 Oak Avenue", Value(form, "lblAddr1"))
        Assert.Equal("Add Ship To Address", Value(form, "cmbAdd"))
        Press(form, "New")
        ' New clears the key and the address labels.
        Assert.Equal("", Value(form, "lblAddr1"))
        Assert.Equal("", Value(form, "cContactID"))
        Type(form, "cCustID", "C002")
        Type(form, "cContactID", "STORE")
        ' Typing the same keys again reloads the stored contact.
        Assert.Equal("Baker Store", Value(form, "cName"))
        Close(form)
    End Sub

    <Fact>
    Public Sub CancelReloadsTheContactAndDeleteRemovesItOnYes()
        Rows("insert into xnotecontact (custid, contactid, addresstype, addrid, name) values ('C003', 'GONE', 'SI', 'A002', 'Regional') returning 1")
        Dim form As XC16500.Form1 = NewContact("GONE", "C003")
        Type(form, "cName", "Changed")
        Press(form, "Cancel")
        ' Cancel drops the unsaved name and reads the stored one back.
        Assert.Equal("Regional", Value(form, "cName"))
        Press(form, "Delete")
        Answer("No")
        ' Delete asks first, and No leaves the row in place.
        Assert.NotNull(Scalar("select name from xnotecontact where contactid = 'GONE'"))
        Press(form, "Delete")
        Answer("Yes")
        Assert.Null(Scalar("select name from xnotecontact where contactid = 'GONE'"))
        ' Yes removes the row and clears the form.
        Assert.Equal("", Value(form, "cName"))
        Close(form)
    End Sub

    <Fact>
    Public Sub AddButtonOpensTheHostScreenForTheType()
        Dim log As String = HostFolder() & "calls.log"
        IO.File.Delete(log)
        Dim form As XC16500.Form1 = NewContact("NEWADDR")
        Type(form, "cAddressType", "Order Management Contact")
        Click(form, "cmbAdd")
        Type(form, "cAddressType", "Shared Information")
        Click(form, "cmbAdd")
        ' The add button calls a different host screen for each type: the first call passes
        ' CustId, while the shared-information call has an empty customer and an empty AddId.
        Assert.Equal({"4037000 C001 [[VBRDT] CustId=C001]", "2125000  [[VBRDT] AddId=]"}, IO.File.ReadAllLines(log))
        Close(form)
    End Sub

    <Fact>
    Public Sub UnknownCustomerAndBlankContactAreRefused()
        Dim form As XC16500.Form1 = Open(Of XC16500.Form1)()
        Type(form, "cCustID", "NOPE")
        ' An unknown customer is refused with its ID in the message.
        Assert.Contains("NOPE", Answer("OK"))
        Run(Sub() form.cCustID.Text = "C001")
        Type(form, "cContactID", "X")
        Type(form, "cContactID", "")
        ' A contact ID is required: typing X and then clearing it brings up the message.
        Assert.Contains("required", Answer("OK"))
        Run(Sub() form.cContactID.Text = "X")
        Close(form)
    End Sub

End Class
