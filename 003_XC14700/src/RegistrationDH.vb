Option Explicit On
Imports Microsoft.Win32
Imports System
Imports Microsoft.Dynamics.SL.Controls
Imports Solomon.Kernel

Namespace XC14700
Module RegistrationDH
	''' <summary>
	''' Record object for the registration row that clsSSReg.GetCust fetches with a plain select of
	''' the whole table. Each property is stored in the base SolomonDataObject under a key equal to
	''' its name. The indices run from 0 to 31 in case-insensitive alphabetical order of the
	''' property names, which is why ZFuture comes before Zip.
	''' </summary>
	Public Class Registration
		Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' The two address lines, City, and most name and contact fields share a 30-character
        ''' width.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=30)> _
        Public Property AddressLine1() As String
            Get
                Return Me.GetPropertyValue("AddressLine1")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("AddressLine1", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1, StringSize:=30)> _
        Public Property AddressLine2() As String
            Get
                Return Me.GetPropertyValue("AddressLine2")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("AddressLine2", setval)
            End Set
        End Property

        ''' <summary>
        ''' Declared as Short, so it holds -32768 to 32767. GetCust copies it out unchanged through
        ''' its ByRef Short user-count parameter.
        ''' </summary>
        <DataBinding(PropertyIndex:=2)> _
        Public Property AuthorizedUsers() As Short
            Get
                Return Me.GetPropertyValue("AuthorizedUsers")
            End Get
            Set(ByVal setval As Short)
                Me.SetPropertyValue("AuthorizedUsers", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=30)> _
        Public Property BusinessType() As String
            Get
                Return Me.GetPropertyValue("BusinessType")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("BusinessType", setval)
            End Set
        End Property

        ''' <summary>
        ''' City, ConsultantCity and ResellerCity are all 30 characters, while each matching state
        ''' field is 3.
        ''' </summary>
        <DataBinding(PropertyIndex:=4, StringSize:=30)> _
        Public Property City() As String
            Get
                Return Me.GetPropertyValue("City")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("City", setval)
            End Set
        End Property

        ''' <summary>
        ''' Because of the alphabetical ordering, the consultant fields (City, Contact, ID, Name,
        ''' Phone, State) sit together at indices 5 to 10.
        ''' </summary>
        <DataBinding(PropertyIndex:=5, StringSize:=30)> _
        Public Property ConsultantCity() As String
            Get
                Return Me.GetPropertyValue("ConsultantCity")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ConsultantCity", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=30)> _
        Public Property ConsultantContact() As String
            Get
                Return Me.GetPropertyValue("ConsultantContact")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ConsultantContact", setval)
            End Set
        End Property

        ''' <summary>
        ''' ConsultantID, CustomerId and ResellerID are the 10-character identifiers on this record.
        ''' </summary>
        <DataBinding(PropertyIndex:=7, StringSize:=10)> _
        Public Property ConsultantID() As String
            Get
                Return Me.GetPropertyValue("ConsultantID")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ConsultantID", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8, StringSize:=30)> _
        Public Property ConsultantName() As String
            Get
                Return Me.GetPropertyValue("ConsultantName")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ConsultantName", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9, StringSize:=30)> _
        Public Property ConsultantPhone() As String
            Get
                Return Me.GetPropertyValue("ConsultantPhone")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ConsultantPhone", setval)
            End Set
        End Property

        ''' <summary>
        ''' Three-character state code, the same width as State and ResellerState.
        ''' </summary>
        <DataBinding(PropertyIndex:=10, StringSize:=3)> _
        Public Property ConsultantState() As String
            Get
                Return Me.GetPropertyValue("ConsultantState")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ConsultantState", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=30)> _
        Public Property ContactName() As String
            Get
                Return Me.GetPropertyValue("ContactName")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ContactName", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12, StringSize:=30)> _
        Public Property ContactTitle() As String
            Get
                Return Me.GetPropertyValue("ContactTitle")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ContactTitle", setval)
            End Set
        End Property

        ''' <summary>
        ''' Country also uses the 3-character width of the state fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=13, StringSize:=3)> _
        Public Property Country() As String
            Get
                Return Me.GetPropertyValue("Country")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("Country", setval)
            End Set
        End Property

        ''' <summary>
        ''' GetCust trims this value, walks it from the last character to the first, and swaps each
        ''' character through its two lookup strings. The stored text is therefore the reversed,
        ''' substituted form of the customer identifier that RegKeyValid uses. An empty value yields
        ''' an empty identifier, and a character absent from the lookup string raises an error
        ''' inside GetCust.
        ''' </summary>
        <DataBinding(PropertyIndex:=14, StringSize:=10)> _
        Public Property CustomerId() As String
            Get
                Return Me.GetPropertyValue("CustomerId")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("CustomerId", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=15, StringSize:=30)> _
        Public Property CustomerName() As String
            Get
                Return Me.GetPropertyValue("CustomerName")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("CustomerName", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16, StringSize:=30)> _
        Public Property Fax() As String
            Get
                Return Me.GetPropertyValue("Fax")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("Fax", setval)
            End Set
        End Property

        ''' <summary>
        ''' NumberEmployees is the other Short on this record, so values above 32767 cannot be
        ''' stored in it.
        ''' </summary>
        <DataBinding(PropertyIndex:=17)> _
        Public Property NumberEmployees() As Short
            Get
                Return Me.GetPropertyValue("NumberEmployees")
            End Get
            Set(ByVal setval As Short)
                Me.SetPropertyValue("NumberEmployees", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18, StringSize:=30)> _
        Public Property ParentCompany() As String
            Get
                Return Me.GetPropertyValue("ParentCompany")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ParentCompany", setval)
            End Set
        End Property

        ''' <summary>
        ''' Phone is 30 characters wide, matching Fax and the consultant and reseller phone fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=19, StringSize:=30)> _
        Public Property Phone() As String
            Get
                Return Me.GetPropertyValue("Phone")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("Phone", setval)
            End Set
        End Property

        ''' <summary>
        ''' GetCust hands this 3-character value back without trimming, through its platform
        ''' parameter.
        ''' </summary>
        <DataBinding(PropertyIndex:=20, StringSize:=3)> _
        Public Property ProductCode() As String
            Get
                Return Me.GetPropertyValue("ProductCode")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ProductCode", setval)
            End Set
        End Property

        ''' <summary>
        ''' The reseller fields occupy indices 21 to 26 and follow the same pattern as the
        ''' consultant set. The difference is that ResellerContactName takes the place of
        ''' ConsultantContact.
        ''' </summary>
        <DataBinding(PropertyIndex:=21, StringSize:=30)> _
        Public Property ResellerCity() As String
            Get
                Return Me.GetPropertyValue("ResellerCity")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ResellerCity", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=22, StringSize:=30)> _
        Public Property ResellerContactName() As String
            Get
                Return Me.GetPropertyValue("ResellerContactName")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ResellerContactName", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=23, StringSize:=10)> _
        Public Property ResellerID() As String
            Get
                Return Me.GetPropertyValue("ResellerID")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ResellerID", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=24, StringSize:=30)> _
        Public Property ResellerName() As String
            Get
                Return Me.GetPropertyValue("ResellerName")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ResellerName", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=25, StringSize:=30)> _
        Public Property ResellerPhone() As String
            Get
                Return Me.GetPropertyValue("ResellerPhone")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ResellerPhone", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=26, StringSize:=3)> _
        Public Property ResellerState() As String
            Get
                Return Me.GetPropertyValue("ResellerState")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ResellerState", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=27, StringSize:=3)> _
        Public Property State() As String
            Get
                Return Me.GetPropertyValue("State")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("State", setval)
            End Set
        End Property

        ''' <summary>
        ''' UnlockKey is 254 characters and UnlockVersion is 128. The check in clsSSReg compares its
        ''' computed string against XSSREG.REGKEY, not against these two fields.
        ''' </summary>
        <DataBinding(PropertyIndex:=28, StringSize:=254)> _
        Public Property UnlockKey() As String
            Get
                Return Me.GetPropertyValue("UnlockKey")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("UnlockKey", setval)
            End Set
        End Property

        <DataBinding(PropertyIndex:=29, StringSize:=128)> _
        Public Property UnlockVersion() As String
            Get
                Return Me.GetPropertyValue("UnlockVersion")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("UnlockVersion", setval)
            End Set
        End Property

        ''' <summary>
        ''' ZFuture is the widest field on this record, at 255 characters.
        ''' </summary>
        <DataBinding(PropertyIndex:=30, StringSize:=255)> _
        Public Property ZFuture() As String
            Get
                Return Me.GetPropertyValue("ZFuture")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("ZFuture", setval)
            End Set
        End Property

        ''' <summary>
        ''' Zip takes the last index, 31, and is 10 characters wide.
        ''' </summary>
        <DataBinding(PropertyIndex:=31, StringSize:=10)> _
        Public Property Zip() As String
            Get
                Return Me.GetPropertyValue("Zip")
            End Get
            Set(ByVal setval As String)
                Me.SetPropertyValue("Zip", setval)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' bRegistration is the buffer that SqlFetch1 fills in GetCust. Its values stay in place after
    ''' the fetch, so later readers see the last registration row that was fetched.
    ''' </summary>
    Public bRegistration As New Registration
    ''' <summary>
    ''' A separate instance that the fetch in GetCust does not write to.
    ''' </summary>
    Public nRegistration As New Registration

End Module
End Namespace
