' Defines Registration, a SolomonDataObject record of thirty-two properties, and two module-level
' instances of it, bRegistration and nRegistration. The properties hold a company's contact and
' address details, matching details for a reseller and a consultant, two employee-style counts and
' an unlock key and version. Each property reads and writes its value through GetPropertyValue and
' SetPropertyValue using its own name, and converts on read with CStr or CShort. The DataBinding
' indices 0 to 31 follow declaration order, which is alphabetical by name, and StringSize sets
' each string's width. Unlike the other records in this program, it has no creation or update
' stamps and no user fields.
Imports Solomon.Kernel

Module RegistrationDH

    ''' <summary>
    ''' As New in a two-name declaration creates one Registration per name, so bRegistration and
    ''' nRegistration hold independent values.
    ''' </summary>
    Public bRegistration, nRegistration As New Registration

    Public Class Registration
        Inherits SolomonDataObject

        ''' <summary>
        ''' Name, address, phone and contact fields are 30 characters wide throughout the record.
        ''' The ID fields and Zip are 10, and the state, country and product code fields are 3.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=30)> Public Property AddressLine1() As String
            Get
                Return CStr(GetPropertyValue("AddressLine1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("AddressLine1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1, StringSize:=30)> Public Property AddressLine2() As String
            Get
                Return CStr(GetPropertyValue("AddressLine2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("AddressLine2", Value)
            End Set
        End Property

        ''' <summary>
        ''' AuthorizedUsers is Int16 and read with CShort, so it is limited to -32768 through 32767;
        ''' a stored value of 40000 would raise an OverflowException on read.
        ''' </summary>
        <DataBinding(PropertyIndex:=2)> Public Property AuthorizedUsers() As Int16
            Get
                Return CShort(GetPropertyValue("AuthorizedUsers"))
            End Get
            Set(ByVal Value As Int16)
                SetPropertyValue("AuthorizedUsers", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=30)> Public Property BusinessType() As String
            Get
                Return CStr(GetPropertyValue("BusinessType"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BusinessType", Value)
            End Set
        End Property

        ''' <summary>
        ''' City, State, Zip, Country, AddressLine1 and AddressLine2 form the record's own address,
        ''' apart from the reseller and consultant city and state fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=4, StringSize:=30)> Public Property City() As String
            Get
                Return CStr(GetPropertyValue("City"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("City", Value)
            End Set
        End Property

        ''' <summary>
        ''' The consultant fields, ConsultantCity through ConsultantState, sit together only because
        ''' of the alphabetical ordering. The reseller fields at 21 to 26 repeat the same shape,
        ''' with ResellerContactName taking the place of ConsultantContact.
        ''' </summary>
        <DataBinding(PropertyIndex:=5, StringSize:=30)> Public Property ConsultantCity() As String
            Get
                Return CStr(GetPropertyValue("ConsultantCity"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ConsultantCity", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=30)> Public Property ConsultantContact() As String
            Get
                Return CStr(GetPropertyValue("ConsultantContact"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ConsultantContact", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=7, StringSize:=10)> Public Property ConsultantID() As String
            Get
                Return CStr(GetPropertyValue("ConsultantID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ConsultantID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8, StringSize:=30)> Public Property ConsultantName() As String
            Get
                Return CStr(GetPropertyValue("ConsultantName"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ConsultantName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9, StringSize:=30)> Public Property ConsultantPhone() As String
            Get
                Return CStr(GetPropertyValue("ConsultantPhone"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ConsultantPhone", Value)
            End Set
        End Property

        ''' <summary>
        ''' ConsultantState allows 3 characters, the same as State and ResellerState.
        ''' </summary>
        <DataBinding(PropertyIndex:=10, StringSize:=3)> Public Property ConsultantState() As String
            Get
                Return CStr(GetPropertyValue("ConsultantState"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ConsultantState", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=30)> Public Property ContactName() As String
            Get
                Return CStr(GetPropertyValue("ContactName"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ContactName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12, StringSize:=30)> Public Property ContactTitle() As String
            Get
                Return CStr(GetPropertyValue("ContactTitle"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ContactTitle", Value)
            End Set
        End Property

        ''' <summary>
        ''' Country is 3 characters wide, the same as the state fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=13, StringSize:=3)> Public Property Country() As String
            Get
                Return CStr(GetPropertyValue("Country"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Country", Value)
            End Set
        End Property

        ''' <summary>
        ''' CustomerId is spelled with a lowercase d, while ConsultantID and ResellerID use ID; its
        ''' key strings repeat that exact spelling, so any rename has to change both together.
        ''' </summary>
        <DataBinding(PropertyIndex:=14, StringSize:=10)> Public Property CustomerId() As String
            Get
                Return CStr(GetPropertyValue("CustomerId"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustomerId", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=15, StringSize:=30)> Public Property CustomerName() As String
            Get
                Return CStr(GetPropertyValue("CustomerName"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustomerName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16, StringSize:=30)> Public Property Fax() As String
            Get
                Return CStr(GetPropertyValue("Fax"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Fax", Value)
            End Set
        End Property

        ''' <summary>
        ''' NumberEmployees is the other Int16 field, read with CShort and bounded to -32768 through
        ''' 32767 in the same way as AuthorizedUsers.
        ''' </summary>
        <DataBinding(PropertyIndex:=17)> Public Property NumberEmployees() As Int16
            Get
                Return CShort(GetPropertyValue("NumberEmployees"))
            End Get
            Set(ByVal Value As Int16)
                SetPropertyValue("NumberEmployees", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18, StringSize:=30)> Public Property ParentCompany() As String
            Get
                Return CStr(GetPropertyValue("ParentCompany"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ParentCompany", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=19, StringSize:=30)> Public Property Phone() As String
            Get
                Return CStr(GetPropertyValue("Phone"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Phone", Value)
            End Set
        End Property

        ''' <summary>
        ''' ProductCode is only 3 characters wide.
        ''' </summary>
        <DataBinding(PropertyIndex:=20, StringSize:=3)> Public Property ProductCode() As String
            Get
                Return CStr(GetPropertyValue("ProductCode"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ProductCode", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=21, StringSize:=30)> Public Property ResellerCity() As String
            Get
                Return CStr(GetPropertyValue("ResellerCity"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ResellerCity", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=22, StringSize:=30)> Public Property ResellerContactName() As String
            Get
                Return CStr(GetPropertyValue("ResellerContactName"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ResellerContactName", Value)
            End Set
        End Property

        ''' <summary>
        ''' ResellerID is 10 characters wide, the same as ConsultantID and CustomerId.
        ''' </summary>
        <DataBinding(PropertyIndex:=23, StringSize:=10)> Public Property ResellerID() As String
            Get
                Return CStr(GetPropertyValue("ResellerID"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ResellerID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=24, StringSize:=30)> Public Property ResellerName() As String
            Get
                Return CStr(GetPropertyValue("ResellerName"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ResellerName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=25, StringSize:=30)> Public Property ResellerPhone() As String
            Get
                Return CStr(GetPropertyValue("ResellerPhone"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ResellerPhone", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=26, StringSize:=3)> Public Property ResellerState() As String
            Get
                Return CStr(GetPropertyValue("ResellerState"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ResellerState", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=27, StringSize:=3)> Public Property State() As String
            Get
                Return CStr(GetPropertyValue("State"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("State", Value)
            End Set
        End Property

        ''' <summary>
        ''' UnlockKey at 254 characters and UnlockVersion at 128 are much wider than the descriptive
        ''' fields; only ZFuture is wider.
        ''' </summary>
        <DataBinding(PropertyIndex:=28, StringSize:=254)> Public Property UnlockKey() As String
            Get
                Return CStr(GetPropertyValue("UnlockKey"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("UnlockKey", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=29, StringSize:=128)> Public Property UnlockVersion() As String
            Get
                Return CStr(GetPropertyValue("UnlockVersion"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("UnlockVersion", Value)
            End Set
        End Property

        ''' <summary>
        ''' At 255 characters, ZFuture is the widest field in the record.
        ''' </summary>
        <DataBinding(PropertyIndex:=30, StringSize:=255)> Public Property ZFuture() As String
            Get
                Return CStr(GetPropertyValue("ZFuture"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ZFuture", Value)
            End Set
        End Property

        ''' <summary>
        ''' Zip holds the last index, 31, and is 10 characters wide, matching the ID fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=31, StringSize:=10)> Public Property Zip() As String
            Get
                Return CStr(GetPropertyValue("Zip"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Zip", Value)
            End Set
        End Property

    End Class

End Module
