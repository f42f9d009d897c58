Imports Solomon.Kernel

''' <summary>
''' Members of a Module are shared across the whole project. Both instances below therefore live as
''' long as the application, and every form or routine in the project reads and writes the same two
''' objects.
''' </summary>
Module sdoSOShipHeader
    ''' <summary>
    ''' Created eagerly with New, so this reference never starts out as Nothing. Code can touch its
    ''' properties before any record has been loaded without a null check on the instance itself.
    ''' </summary>
    Public bSOShipHeader As New SOShipHeader
    ''' <summary>
    ''' This is a second, independent instance of the same class. Each New builds its own object, so
    ''' setting a property on one of them leaves the other unchanged. Moving values between the two
    ''' takes explicit assignments.
    ''' </summary>
    Public nSOShipHeader As New SOShipHeader

    ''' <summary>
    ''' Every property here follows one pattern. The getter converts the Object from
    ''' GetPropertyValue with CType, and the setter hands Value to SetPropertyValue under a string
    ''' key. The key literal must match the property name exactly. If a rename changes one but not
    ''' the other, the property reads and writes a key other than its own name. PropertyIndex values
    ''' run from 0 to 215 with no gaps, ordered by the property names as text. String properties
    ''' also carry StringSize. Numeric properties carry no size, because their width comes from the
    ''' declared type.
    ''' </summary>
    Public Class SOShipHeader
        Inherits SolomonDataObject

        ''' <summary>
        ''' Date fields in this class are typed Integer, not Date. The CType target in the getter
        ''' and the setter's parameter type must change together if the type ever changes.
        ''' </summary>
        <DataBinding(PropertyIndex:=0)> Public Property AccrDocDate() As Integer
            Get
                ' CType from Object follows VB conversion rules. Nothing becomes 0. A boxed Double
                ' rounds to even, so 2.5 gives 2 and 3.5 gives 4. A numeric string such as "20"
                ' parses to 20, while non-numeric text throws InvalidCastException. A value
                ' outside -2,147,483,648 to 2,147,483,647 throws OverflowException.
                Return CType(GetPropertyValue("AccrDocDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' The value goes to SetPropertyValue exactly as received. No range, format or null
                ' check happens in this class, and the same holds for every setter below.
                SetPropertyValue("AccrDocDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' StringSize gives the declared width, here 6 characters. Nothing in the setter compares
        ''' the length of Value against it before passing it on.
        ''' </summary>
        <DataBinding(PropertyIndex:=1, StringSize:=6)> Public Property AccrPerPost() As String
            Get
                ' CType(Nothing, String) yields Nothing, not an empty string. Code that calls
                ' string methods on this result must allow for Nothing, and the same applies to
                ' every String getter in the class.
                Return CType(GetPropertyValue("AccrPerPost"), String)
            End Get
            Set(ByVal Value As String)
                ' AccrPerPost shares its 6-character width with PerPost and PerClosed. A value
                ' read from either of those, if it was within its own declared size, also fits
                ' here.
                SetPropertyValue("AccrPerPost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=2, StringSize:=10)> Public Property AccrRevAcct() As String
            Get
                ' AccrRevAcct is declared 10 characters wide, like ARAcct, DiscAcct and FrtAcct.
                ' Its neighbour AccrRevSub is 24 wide, the same as ARSub, DiscSub and FrtSub. A
                ' length check written for the account field therefore does not fit the sub field
                ' beside it.
                Return CType(GetPropertyValue("AccrRevAcct"), String)
            End Get
            Set(ByVal Value As String)
                ' The string is forwarded without trimming or padding. " X" and "X" therefore
                ' reach SetPropertyValue as two different values.
                SetPropertyValue("AccrRevAcct", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=24)> Public Property AccrRevSub() As String
            Get
                ' AccrRevSub sits at index 3, between AccrRevAcct and AccrShipRegisterID. In text
                ' order "accrreva" precedes "accrrevs", and "accrrev" precedes "accrs".
                Return CType(GetPropertyValue("AccrRevSub"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("AccrRevSub", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=4, StringSize:=10)> Public Property AccrShipRegisterID() As String
            Get
                ' AccrShipRegisterID has the same 10-character width as ShipRegisterID at index
                ' 168. A value copied between the two stays within both declared sizes.
                Return CType(GetPropertyValue("AccrShipRegisterID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("AccrShipRegisterID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=5, StringSize:=1)> Public Property AddressType() As String
            Get
                ' A StringSize of 1 declares a single character. A result of Nothing and a result
                ' of "" behave differently under Is Nothing, yet both compare equal to "" under
                ' VB's = operator for strings.
                Return CType(GetPropertyValue("AddressType"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("AddressType", Value)
            End Set
        End Property

        ''' <summary>
        ''' Flags and counters typed Short narrow through CType(…, Short). A stored value outside
        ''' -32,768 to 32,767, such as 40000, throws OverflowException rather than wrapping.
        ''' </summary>
        <DataBinding(PropertyIndex:=6)> Public Property AdminHold() As Short
            Get
                ' If the stored Object is a Boolean, VB converts True to -1 and False to 0. Code
                ' that tests this flag with = 1 would miss a stored True.
                Return CType(GetPropertyValue("AdminHold"), Short)
            End Get
            Set(ByVal Value As Short)
                ' Because the parameter is Short, a caller holding an Integer must narrow it
                ' first. With Option Strict Off, passing 40000 throws OverflowException at the
                ' call, before SetPropertyValue runs.
                SetPropertyValue("AdminHold", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=7, StringSize:=15)> Public Property AppliedToDocRef() As String
            Get
                ' AppliedToDocRef is 15 characters wide, matching InvcNbr, OrdNbr, BlktOrdNbr and
                ' ShipperID. A value taken from any of those fits this field's declared size.
                Return CType(GetPropertyValue("AppliedToDocRef"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("AppliedToDocRef", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8, StringSize:=10)> Public Property ARAcct() As String
            Get
                ' ARAcct has index 8, after AppliedToDocRef at 7, although an ordinal comparison
                ' would put uppercase R before lowercase p. The index order compares "aracct" with
                ' "applied…", so case plays no part.
                Return CType(GetPropertyValue("ARAcct"), String)
            End Get
            Set(ByVal Value As String)
                ' Setting ARAcct leaves ARSub at index 11 unchanged. Code that changes the account
                ' has to set the 24-character sub field itself.
                SetPropertyValue("ARAcct", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9, StringSize:=10)> Public Property ARBatNbr() As String
            Get
                ' ARBatNbr is 10 characters wide, the same as INBatNbr at index 104.
                Return CType(GetPropertyValue("ARBatNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ARBatNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10, StringSize:=2)> Public Property ARDocType() As String
            Get
                ' ARDocType is two characters wide. If the getter returns Nothing,
                ' ARDocType.Length throws NullReferenceException, while Len(ARDocType) returns 0
                ' because VB's Len treats Nothing as empty.
                Return CType(GetPropertyValue("ARDocType"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ARDocType", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=24)> Public Property ARSub() As String
            Get
                ' ARSub falls between ARDocType and ASID because the text order compares "ard" <
                ' "ars" < "asi".
                Return CType(GetPropertyValue("ARSub"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ARSub", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12)> Public Property ASID() As Integer
            Get
                ' A boxed Long above the Integer range, such as 3,000,000,000, makes this CType
                ' throw OverflowException rather than truncate.
                Return CType(GetPropertyValue("ASID"), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' ASID and ASID01 are separate keys. Setting one leaves the other as it was,
                ' because each setter names only its own key.
                SetPropertyValue("ASID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=13)> Public Property ASID01() As Integer
            Get
                ' ASID01 takes index 13, directly after ASID, because the shorter name is a prefix
                ' of the longer one and sorts first.
                Return CType(GetPropertyValue("ASID01"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("ASID01", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=14, StringSize:=20)> Public Property AuthNbr() As String
            Get
                ' AuthNbr is the only field in the class declared 20 characters wide.
                Return CType(GetPropertyValue("AuthNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("AuthNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=15)> Public Property AutoReleaseReturn() As Short
            Get
                ' A stored Double converts with rounding to even. For example, 0.5 becomes 0 and
                ' 1.5 becomes 2, as in the Integer case.
                Return CType(GetPropertyValue("AutoReleaseReturn"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("AutoReleaseReturn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Amounts are Double, which is binary floating point. For example, 0.1 + 0.2 evaluates to
        ''' 0.30000000000000004. Comparisons between totals or balances therefore need a tolerance
        ''' rather than =.
        ''' </summary>
        <DataBinding(PropertyIndex:=16)> Public Property BalDue() As Double
            Get
                ' A stored Nothing reads as 0.0. Through this getter, a record with no value
                ' loaded and a zero balance look the same.
                Return CType(GetPropertyValue("BalDue"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("BalDue", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=17, StringSize:=1)> Public Property BIInvoice() As String
            Get
                ' BIInvoice is one of seven single-character fields, with AddressType, BMIMultDiv,
                ' CuryMultDiv, ShiptoType, Status and WorkflowStatus.
                Return CType(GetPropertyValue("BIInvoice"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BIInvoice", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18, StringSize:=60)> Public Property BillAddr1() As String
            Get
                ' Each Bill field has a Ship field of equal width: Addr1, Addr2 and Name at 60;
                ' Attn, City and Phone at 30; Country and State at 3; Zip at 10. A Bill value can
                ' therefore be assigned to its Ship counterpart without exceeding the declared
                ' size.
                Return CType(GetPropertyValue("BillAddr1"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillAddr1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=19, StringSize:=60)> Public Property BillAddr2() As String
            Get
                ' BillAddr2 has index 19 because "billaddr1" sorts before "billaddr2", which in
                ' turn precedes "billaddrspecial" at index 20.
                Return CType(GetPropertyValue("BillAddr2"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillAddr2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=20)> Public Property BillAddrSpecial() As Short
            Get
                ' BillAddrSpecial is a Short, like ShipAddrSpecial at 154. The two flags are
                ' separate keys, and neither setter touches the other.
                Return CType(GetPropertyValue("BillAddrSpecial"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("BillAddrSpecial", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=21, StringSize:=30)> Public Property BillAttn() As String
            Get
                Return CType(GetPropertyValue("BillAttn"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillAttn", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=22, StringSize:=30)> Public Property BillCity() As String
            Get
                ' BillCity at 22 falls between BillAttn and BillCountry because "billa" < "billci"
                ' < "billco".
                Return CType(GetPropertyValue("BillCity"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillCity", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=23, StringSize:=3)> Public Property BillCountry() As String
            Get
                ' BillCountry is three characters wide, the same as BillState, ShipCountry and
                ' ShipState.
                Return CType(GetPropertyValue("BillCountry"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillCountry", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=24, StringSize:=60)> Public Property BillName() As String
            Get
                Return CType(GetPropertyValue("BillName"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=25, StringSize:=30)> Public Property BillPhone() As String
            Get
                ' BillPhone has the same 30-character width as ShipPhone. The class sets no format
                ' rule, so any characters reach SetPropertyValue.
                Return CType(GetPropertyValue("BillPhone"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillPhone", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=26, StringSize:=3)> Public Property BillState() As String
            Get
                ' BillState, BillThruProject and BillZip take indices 26, 27 and 28 in that order:
                ' "bills" < "billt" < "billz".
                Return CType(GetPropertyValue("BillState"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillState", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=27)> Public Property BillThruProject() As Short
            Get
                ' BillThruProject is typed Short rather than Boolean, so values such as 2 or -1
                ' can be stored and read back. Nothing in this class restricts it to 0 and 1.
                Return CType(GetPropertyValue("BillThruProject"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("BillThruProject", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=28, StringSize:=10)> Public Property BillZip() As String
            Get
                ' BillZip holds text, so leading zeros survive: "01234" stays five characters. An
                ' Integer field would hold 1234.
                Return CType(GetPropertyValue("BillZip"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BillZip", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=29, StringSize:=15)> Public Property BlktOrdNbr() As String
            Get
                ' BlktOrdNbr precedes BMICost because the text order compares "bl" with "bm", and
                ' l comes before m.
                Return CType(GetPropertyValue("BlktOrdNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BlktOrdNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=30)> Public Property BMICost() As Double
            Get
                ' The BMI fields mirror the Cury fields in type and width. BMICuryID and CuryID
                ' are both 4 characters, both MultDiv fields are 1, and BMIRtTp and CuryRateType
                ' are both 6. BMICost and BMIRate are Double and BMIEffDate is Integer.
                Return CType(GetPropertyValue("BMICost"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("BMICost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=31, StringSize:=4)> Public Property BMICuryID() As String
            Get
                Return CType(GetPropertyValue("BMICuryID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BMICuryID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=32)> Public Property BMIEffDate() As Integer
            Get
                ' BMIEffDate is an Integer, like CuryEffDate. If the stored Object is a boxed
                ' Date, CType throws InvalidCastException, because VB does not convert Date to
                ' Integer.
                Return CType(GetPropertyValue("BMIEffDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("BMIEffDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=33, StringSize:=1)> Public Property BMIMultDiv() As String
            Get
                ' Under the default Option Compare Binary, comparisons on this one-character code
                ' are case-sensitive, so "m" and "M" are different values.
                Return CType(GetPropertyValue("BMIMultDiv"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BMIMultDiv", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=34)> Public Property BMIRate() As Double
            Get
                ' Some rates have no exact binary form. For example, 1.1 multiplied by 3 gives
                ' 3.3000000000000003, not 3.3.
                Return CType(GetPropertyValue("BMIRate"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("BMIRate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=35, StringSize:=6)> Public Property BMIRtTp() As String
            Get
                Return CType(GetPropertyValue("BMIRtTp"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BMIRtTp", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=36)> Public Property BookCntr() As Short
            Get
                Return CType(GetPropertyValue("BookCntr"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("BookCntr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=37)> Public Property BookCntrMisc() As Integer
            Get
                ' BookCntrMisc is an Integer, unlike BookCntr. Assigning BookCntrMisc to BookCntr
                ' throws OverflowException once the value is above 32,767.
                Return CType(GetPropertyValue("BookCntrMisc"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("BookCntrMisc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=38)> Public Property BoxCntr() As Short
            Get
                ' BoxCntr at 38 follows BookCntrMisc because "boo" sorts before "box".
                Return CType(GetPropertyValue("BoxCntr"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("BoxCntr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=39)> Public Property BuildActQty() As Double
            Get
                ' A stored numeric string parses under the current culture. Where the decimal
                ' separator is a comma, text such as "1.5" can parse to a different value or
                ' throw.
                Return CType(GetPropertyValue("BuildActQty"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("BuildActQty", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=40)> Public Property BuildCmpltDate() As Integer
            Get
                Return CType(GetPropertyValue("BuildCmpltDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("BuildCmpltDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=41, StringSize:=30)> Public Property BuildInvtID() As String
            Get
                ' BuildInvtID is 30 characters wide, the same width as Dept and Div.
                Return CType(GetPropertyValue("BuildInvtID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BuildInvtID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=42)> Public Property BuildLotSerCntr() As Integer
            Get
                Return CType(GetPropertyValue("BuildLotSerCntr"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("BuildLotSerCntr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=43)> Public Property BuildQty() As Double
            Get
                Return CType(GetPropertyValue("BuildQty"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("BuildQty", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=44)> Public Property BuildTotalCost() As Double
            Get
                ' BuildTotalCost is spelled with Total, while the prefixed amount at index 66 is
                ' CuryBuildTotCost. Adding or removing the Cury prefix therefore does not turn one
                ' name into the other.
                Return CType(GetPropertyValue("BuildTotalCost"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("BuildTotalCost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=45, StringSize:=10)> Public Property BuyerID() As String
            Get
                Return CType(GetPropertyValue("BuyerID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BuyerID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=46, StringSize:=60)> Public Property BuyerName() As String
            Get
                ' BuyerName is 60 characters wide, the same as BillName and ShipName.
                Return CType(GetPropertyValue("BuyerName"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("BuyerName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=47)> Public Property CancelBO() As Short
            Get
                Return CType(GetPropertyValue("CancelBO"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("CancelBO", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=48)> Public Property Cancelled() As Short
            Get
                ' Cancelled and CancelOrder are separate Short keys. Setting one leaves the other
                ' unchanged.
                Return CType(GetPropertyValue("Cancelled"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("Cancelled", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=49)> Public Property CancelOrder() As Short
            Get
                ' CancelOrder follows Cancelled at 48, although an ordinal comparison would put
                ' uppercase O before lowercase l. The index order compares "cancelo" with
                ' "cancell" and ignores case.
                Return CType(GetPropertyValue("CancelOrder"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("CancelOrder", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=50, StringSize:=2)> Public Property CertID() As String
            Get
                ' CertID is two characters wide, the same as ARDocType and TermsID.
                Return CType(GetPropertyValue("CertID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CertID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=51)> Public Property CertNoteID() As Integer
            Get
                ' CertNoteID is an Integer, like NoteID at index 120. The two are independent
                ' keys.
                Return CType(GetPropertyValue("CertNoteID"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("CertNoteID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=52, StringSize:=15)> Public Property ChainDisc() As String
            Get
                ' ChainDisc is held as text of up to 15 characters, not as a Double. Arithmetic on
                ' it needs an explicit conversion first, and CDbl on non-numeric text throws
                ' InvalidCastException.
                Return CType(GetPropertyValue("ChainDisc"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ChainDisc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=53)> Public Property CmmnPct() As Double
            Get
                ' This class fixes no scale for CmmnPct. Both 5 and 0.05 pass through unchanged,
                ' so the code that reads and writes it has to agree on one.
                Return CType(GetPropertyValue("CmmnPct"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CmmnPct", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=54)> Public Property ConsolInv() As Short
            Get
                Return CType(GetPropertyValue("ConsolInv"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("ConsolInv", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=55, StringSize:=25)> Public Property ContractNbr() As String
            Get
                ' ContractNbr is 25 characters wide, matching CustOrdNbr and TrackingNbr.
                Return CType(GetPropertyValue("ContractNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ContractNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=56, StringSize:=10)> Public Property CpnyID() As String
            Get
                ' CpnyID sorts after ContractNbr because "con" precedes "cpn" in text order.
                Return CType(GetPropertyValue("CpnyID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CpnyID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=57)> Public Property CreditApprDays() As Short
            Get
                ' A Short caps the day count at 32,767. A computed Integer count above that throws
                ' OverflowException when it is narrowed for this setter.
                Return CType(GetPropertyValue("CreditApprDays"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("CreditApprDays", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=58)> Public Property CreditApprLimit() As Double
            Get
                ' CreditApprLimit is a Double stored beside the Short CreditApprDays. This class
                ' compares neither of them against BalDue or any total.
                Return CType(GetPropertyValue("CreditApprLimit"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CreditApprLimit", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=59)> Public Property CreditChk() As Short
            Get
                Return CType(GetPropertyValue("CreditChk"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("CreditChk", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=60)> Public Property CreditHold() As Short
            Get
                ' CreditHold is separate from AdminHold and LotSerialHold. Each is its own Short
                ' key, and setting one never changes the others.
                Return CType(GetPropertyValue("CreditHold"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("CreditHold", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=61)> Public Property CreditHoldDate() As Integer
            Get
                ' CreditHoldDate is an Integer. Setting it does not set the CreditHold flag at
                ' index 60, which stays whatever was last written to it.
                Return CType(GetPropertyValue("CreditHoldDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("CreditHoldDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Despite the DateTime suffix, this is an Integer like the plain date fields and converts
        ''' under the same Integer rules.
        ''' </summary>
        <DataBinding(PropertyIndex:=62)> Public Property Crtd_DateTime() As Integer
            Get
                Return CType(GetPropertyValue("Crtd_DateTime"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("Crtd_DateTime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=63, StringSize:=8)> Public Property Crtd_Prog() As String
            Get
                ' The Crtd and LUpd groups match in type and width: DateTime is Integer, Prog is 8
                ' characters and User is 10. A created value can therefore be assigned to its
                ' last-updated counterpart without exceeding the declared size.
                Return CType(GetPropertyValue("Crtd_Prog"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Crtd_Prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=64, StringSize:=10)> Public Property Crtd_User() As String
            Get
                Return CType(GetPropertyValue("Crtd_User"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Crtd_User", Value)
            End Set
        End Property

        ''' <summary>
        ''' Amounts with the Cury prefix sit beside same-named amounts without it, as CuryBalDue
        ''' does beside BalDue. Each setter writes only its own key, so nothing in this class keeps
        ''' such a pair consistent. Whoever changes one must update the other.
        ''' </summary>
        <DataBinding(PropertyIndex:=65)> Public Property CuryBalDue() As Double
            Get
                Return CType(GetPropertyValue("CuryBalDue"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryBalDue", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=66)> Public Property CuryBuildTotCost() As Double
            Get
                Return CType(GetPropertyValue("CuryBuildTotCost"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryBuildTotCost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=67)> Public Property CuryEffDate() As Integer
            Get
                ' CuryEffDate has the same Integer form as BMIEffDate in the BMI group. This class
                ' keeps no link between the two.
                Return CType(GetPropertyValue("CuryEffDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("CuryEffDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=68, StringSize:=4)> Public Property CuryID() As String
            Get
                ' CuryID is four characters wide, matching BMICuryID, CustGLClassID, LanguageID,
                ' NextFunctionClass and SOTypeID.
                Return CType(GetPropertyValue("CuryID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CuryID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=69, StringSize:=1)> Public Property CuryMultDiv() As String
            Get
                ' CuryMultDiv is stored beside CuryRate_Renamed, but no code here applies it to
                ' the rate. Any multiplying or dividing by the rate happens in calling code.
                Return CType(GetPropertyValue("CuryMultDiv"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CuryMultDiv", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=70)> Public Property CuryPremFrtAmt() As Double
            Get
                ' PremFrtAmt at index 131 is the unprefixed amount of the same name. Neither
                ' setter writes the other's key.
                Return CType(GetPropertyValue("CuryPremFrtAmt"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryPremFrtAmt", Value)
            End Set
        End Property

        ''' <summary>
        ''' The key string carries the same _Renamed suffix as the property name. Both spellings
        ''' have to stay identical for the getter and setter to reach this property's own value.
        ''' </summary>
        <DataBinding(PropertyIndex:=71)> Public Property CuryRate_Renamed() As Double
            Get
                Return CType(GetPropertyValue("CuryRate_Renamed"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryRate_Renamed", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=72, StringSize:=6)> Public Property CuryRateType() As String
            Get
                ' CuryRateType takes index 72, after CuryRate_Renamed at 71. "curyrate_" and
                ' "curyratet" differ first at the underscore, which sorts before t in the order
                ' used here.
                Return CType(GetPropertyValue("CuryRateType"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CuryRateType", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=73)> Public Property CuryTotFrtCost() As Double
            Get
                ' Each prefixed amount from index 73 to 82 has its unprefixed name between 186 and
                ' 210. For example, CuryTotFrtCost pairs with TotFrtCost at 186, CuryTotInvc with
                ' TotInvc at 188, CuryTotPmt with TotPmt at 193, and CuryWholeOrdDisc with
                ' WholeOrdDisc at 210.
                Return CType(GetPropertyValue("CuryTotFrtCost"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotFrtCost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=74)> Public Property CuryTotFrtInvc() As Double
            Get
                Return CType(GetPropertyValue("CuryTotFrtInvc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotFrtInvc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=75)> Public Property CuryTotInvc() As Double
            Get
                ' Reading CuryTotInvc and TotInvc makes two GetPropertyValue calls under two keys.
                ' No getter in this class computes one from the other.
                Return CType(GetPropertyValue("CuryTotInvc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotInvc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=76)> Public Property CuryTotLineDisc() As Double
            Get
                Return CType(GetPropertyValue("CuryTotLineDisc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotLineDisc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=77)> Public Property CuryTotMerch() As Double
            Get
                Return CType(GetPropertyValue("CuryTotMerch"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotMerch", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=78)> Public Property CuryTotMisc() As Double
            Get
                Return CType(GetPropertyValue("CuryTotMisc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotMisc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=79)> Public Property CuryTotPmt() As Double
            Get
                Return CType(GetPropertyValue("CuryTotPmt"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotPmt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=80)> Public Property CuryTotTax() As Double
            Get
                ' CuryTotTax at 80 sorts before CuryTotTxbl at 81 because "curytota" precedes
                ' "curytotx".
                Return CType(GetPropertyValue("CuryTotTax"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotTax", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=81)> Public Property CuryTotTxbl() As Double
            Get
                Return CType(GetPropertyValue("CuryTotTxbl"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryTotTxbl", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=82)> Public Property CuryWholeOrdDisc() As Double
            Get
                Return CType(GetPropertyValue("CuryWholeOrdDisc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("CuryWholeOrdDisc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=83, StringSize:=4)> Public Property CustGLClassID() As String
            Get
                ' CustGLClassID precedes CustID because "custg" sorts before "custi".
                Return CType(GetPropertyValue("CustGLClassID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustGLClassID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=84, StringSize:=15)> Public Property CustID() As String
            Get
                ' CustID is 15 characters wide, the same as ShipCustID at 159, so a CustID value
                ' fits ShipCustID as declared.
                Return CType(GetPropertyValue("CustID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=85, StringSize:=25)> Public Property CustOrdNbr() As String
            Get
                Return CType(GetPropertyValue("CustOrdNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustOrdNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=86)> Public Property DateCancelled() As Integer
            Get
                ' Like the other date fields, an unset key reads as 0 through CType. Through this
                ' getter a missing date cannot be told apart from a stored 0.
                Return CType(GetPropertyValue("DateCancelled"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("DateCancelled", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=87, StringSize:=30)> Public Property Dept() As String
            Get
                ' Dept and Div share a width of 30.
                Return CType(GetPropertyValue("Dept"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Dept", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=88, StringSize:=10)> Public Property DiscAcct() As String
            Get
                ' DiscAcct at 88 and DiscSub at 90 have DiscPct between them, because "discp"
                ' sorts between "disca" and "discs".
                Return CType(GetPropertyValue("DiscAcct"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("DiscAcct", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=89)> Public Property DiscPct() As Double
            Get
                ' CType(Nothing, Double) gives 0, so a missing discount reads as a discount of 0.
                Return CType(GetPropertyValue("DiscPct"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("DiscPct", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=90, StringSize:=24)> Public Property DiscSub() As String
            Get
                Return CType(GetPropertyValue("DiscSub"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("DiscSub", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=91, StringSize:=30)> Public Property Div() As String
            Get
                Return CType(GetPropertyValue("Div"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Div", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=92)> Public Property DropShip() As Short
            Get
                Return CType(GetPropertyValue("DropShip"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("DropShip", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=93)> Public Property EDI810() As Short
            Get
                ' EDI810 and EDI856 sort by their digits as text: after "edi8", "1" precedes "5".
                ' Here that agrees with numeric order.
                Return CType(GetPropertyValue("EDI810"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("EDI810", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=94)> Public Property EDI856() As Short
            Get
                Return CType(GetPropertyValue("EDI856"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("EDI856", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=95, StringSize:=10)> Public Property EDIASNProcNbr() As String
            Get
                ' EDIASNProcNbr and EDIInvcProcNbr are both 10 characters wide. "ediasn" sorts
                ' before "ediinvc" because a precedes i.
                Return CType(GetPropertyValue("EDIASNProcNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("EDIASNProcNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=96, StringSize:=10)> Public Property EDIInvcProcNbr() As String
            Get
                Return CType(GetPropertyValue("EDIInvcProcNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("EDIInvcProcNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=97)> Public Property ETADate() As Integer
            Get
                Return CType(GetPropertyValue("ETADate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("ETADate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=98, StringSize:=15)> Public Property FOBID() As String
            Get
                ' FOBID is 15 characters wide, the same as ShipViaID.
                Return CType(GetPropertyValue("FOBID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("FOBID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=99, StringSize:=10)> Public Property FrtAcct() As String
            Get
                Return CType(GetPropertyValue("FrtAcct"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("FrtAcct", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=100)> Public Property FrtCollect() As Short
            Get
                Return CType(GetPropertyValue("FrtCollect"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("FrtCollect", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=101, StringSize:=24)> Public Property FrtSub() As String
            Get
                Return CType(GetPropertyValue("FrtSub"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("FrtSub", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=102, StringSize:=10)> Public Property FrtTermsID() As String
            Get
                ' FrtTermsID is 10 characters wide, while TermsID at 182 is 2. Any value longer
                ' than two characters from this field exceeds TermsID's declared width.
                Return CType(GetPropertyValue("FrtTermsID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("FrtTermsID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=103, StringSize:=10)> Public Property GeoCode() As String
            Get
                ' GeoCode is 10 characters wide, matching ShipGeoCode at 162.
                Return CType(GetPropertyValue("GeoCode"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("GeoCode", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=104, StringSize:=10)> Public Property INBatNbr() As String
            Get
                ' INBatNbr at 104 precedes InvcDate at 105. With case ignored, "inb" sorts before
                ' "inv".
                Return CType(GetPropertyValue("INBatNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("INBatNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=105)> Public Property InvcDate() As Integer
            Get
                ' A boxed Decimal also rounds to even when converted to Integer, so 5.5D becomes 6
                ' and 4.5D becomes 4.
                Return CType(GetPropertyValue("InvcDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("InvcDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=106, StringSize:=15)> Public Property InvcNbr() As String
            Get
                Return CType(GetPropertyValue("InvcNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("InvcNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=107)> Public Property InvcPrint() As Short
            Get
                Return CType(GetPropertyValue("InvcPrint"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("InvcPrint", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=108, StringSize:=4)> Public Property LanguageID() As String
            Get
                Return CType(GetPropertyValue("LanguageID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LanguageID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=109)> Public Property LastAppendDate() As Integer
            Get
                ' LastAppendDate and LastAppendTime are separate Integers. Until both setters have
                ' run, a reader can see a new date beside an old time.
                Return CType(GetPropertyValue("LastAppendDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("LastAppendDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=110)> Public Property LastAppendTime() As Integer
            Get
                Return CType(GetPropertyValue("LastAppendTime"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("LastAppendTime", Value)
            End Set
        End Property

        ''' <summary>
        ''' Counters typed Short top out at 32,767. Under VB's default overflow checking, adding 1
        ''' to a Short holding 32,767 throws OverflowException. The same limit applies to BookCntr,
        ''' BoxCntr, MiscChrgCntr, PmtCntr, TotBoxes and TotPallets. BookCntrMisc and
        ''' BuildLotSerCntr are Integer and reach 2,147,483,647.
        ''' </summary>
        <DataBinding(PropertyIndex:=111)> Public Property LineCntr() As Short
            Get
                Return CType(GetPropertyValue("LineCntr"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("LineCntr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=112)> Public Property LotSerialHold() As Short
            Get
                ' LotSerialHold at 112 precedes LUpd_DateTime at 113 because "lo" sorts before
                ' "lu".
                Return CType(GetPropertyValue("LotSerialHold"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("LotSerialHold", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=113)> Public Property LUpd_DateTime() As Integer
            Get
                ' LUpd_DateTime is an Integer, like Crtd_DateTime, and the same conversion rules
                ' apply to both.
                Return CType(GetPropertyValue("LUpd_DateTime"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("LUpd_DateTime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=114, StringSize:=8)> Public Property LUpd_Prog() As String
            Get
                Return CType(GetPropertyValue("LUpd_Prog"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUpd_Prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=115, StringSize:=10)> Public Property LUpd_User() As String
            Get
                Return CType(GetPropertyValue("LUpd_User"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("LUpd_User", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=116)> Public Property MarkFor() As Short
            Get
                Return CType(GetPropertyValue("MarkFor"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("MarkFor", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=117)> Public Property MiscChrgCntr() As Short
            Get
                Return CType(GetPropertyValue("MiscChrgCntr"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("MiscChrgCntr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=118, StringSize:=4)> Public Property NextFunctionClass() As String
            Get
                ' NextFunctionClass is 4 characters wide, half the width of NextFunctionID. It
                ' sorts first because "nextfunctionc" precedes "nextfunctioni".
                Return CType(GetPropertyValue("NextFunctionClass"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("NextFunctionClass", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=119, StringSize:=8)> Public Property NextFunctionID() As String
            Get
                Return CType(GetPropertyValue("NextFunctionID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("NextFunctionID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=120)> Public Property NoteID() As Integer
            Get
                Return CType(GetPropertyValue("NoteID"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("NoteID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=121)> Public Property OKToAppend() As Short
            Get
                ' OKToAppend falls between NoteID and OrdDate because "ok" sorts between "no" and
                ' "or".
                Return CType(GetPropertyValue("OKToAppend"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("OKToAppend", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=122)> Public Property OrdDate() As Integer
            Get
                Return CType(GetPropertyValue("OrdDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("OrdDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=123, StringSize:=15)> Public Property OrdNbr() As String
            Get
                ' Reading through the module's bSOShipHeader or nSOShipHeader returns whatever the
                ' last writer in the project set on that instance, since each is a single shared
                ' object.
                Return CType(GetPropertyValue("OrdNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("OrdNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=124)> Public Property OverridePerPost() As Short
            Get
                ' OverridePerPost is a Short stored beside the String PerPost at 127. No code in
                ' this class links the flag to that field.
                Return CType(GetPropertyValue("OverridePerPost"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("OverridePerPost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=125)> Public Property PackDate() As Integer
            Get
                Return CType(GetPropertyValue("PackDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("PackDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=126, StringSize:=6)> Public Property PerClosed() As String
            Get
                Return CType(GetPropertyValue("PerClosed"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("PerClosed", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=127, StringSize:=6)> Public Property PerPost() As String
            Get
                Return CType(GetPropertyValue("PerPost"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("PerPost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=128)> Public Property PickDate() As Integer
            Get
                ' PickDate at 128 falls between PerPost and PmtCntr because "pe" < "pi" < "pm".
                Return CType(GetPropertyValue("PickDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("PickDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=129)> Public Property PmtCntr() As Short
            Get
                ' PmtCntr is a Short and TotPmt a Double. Nothing here ties the count to the
                ' total.
                Return CType(GetPropertyValue("PmtCntr"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("PmtCntr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=130)> Public Property PremFrt() As Short
            Get
                ' PremFrt, a Short, sorts before PremFrtAmt, a Double, because the shorter name is
                ' a prefix of the longer one.
                Return CType(GetPropertyValue("PremFrt"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("PremFrt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=131)> Public Property PremFrtAmt() As Double
            Get
                Return CType(GetPropertyValue("PremFrtAmt"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("PremFrtAmt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=132)> Public Property Priority() As Short
            Get
                Return CType(GetPropertyValue("Priority"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("Priority", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=133, StringSize:=16)> Public Property ProjectID() As String
            Get
                ' ProjectID is the only field in the class declared 16 characters wide.
                Return CType(GetPropertyValue("ProjectID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ProjectID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=134)> Public Property RelDate() As Integer
            Get
                Return CType(GetPropertyValue("RelDate"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("RelDate", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=135)> Public Property ReleaseValue() As Double
            Get
                ' ReleaseValue falls between RelDate and RequireStepAssy because "reld" < "rele" <
                ' "req".
                Return CType(GetPropertyValue("ReleaseValue"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("ReleaseValue", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=136)> Public Property RequireStepAssy() As Short
            Get
                ' RequireStepAssy and RequireStepInsp are independent Short keys at 136 and 137.
                ' "assy" sorts before "insp".
                Return CType(GetPropertyValue("RequireStepAssy"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("RequireStepAssy", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=137)> Public Property RequireStepInsp() As Short
            Get
                Return CType(GetPropertyValue("RequireStepInsp"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("RequireStepInsp", Value)
            End Set
        End Property

        ''' <summary>
        ''' The S4Future names are zero-padded, so their text order matches their numeric order,
        ''' unlike User1 to User10. Types change by range. 01 and 02 are String of 30 characters, 03
        ''' to 06 are Double, 07 to 10 are Integer, and 11 and 12 are String of 10 characters.
        ''' </summary>
        <DataBinding(PropertyIndex:=138, StringSize:=30)> Public Property S4Future01() As String
            Get
                Return CType(GetPropertyValue("S4Future01"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future01", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=139, StringSize:=30)> Public Property S4Future02() As String
            Get
                Return CType(GetPropertyValue("S4Future02"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future02", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=140)> Public Property S4Future03() As Double
            Get
                ' A stored NaN or Infinity reads back unchanged, because CType from a boxed Double
                ' to Double does no range check.
                Return CType(GetPropertyValue("S4Future03"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future03", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=141)> Public Property S4Future04() As Double
            Get
                Return CType(GetPropertyValue("S4Future04"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future04", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=142)> Public Property S4Future05() As Double
            Get
                Return CType(GetPropertyValue("S4Future05"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future05", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=143)> Public Property S4Future06() As Double
            Get
                Return CType(GetPropertyValue("S4Future06"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("S4Future06", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=144)> Public Property S4Future07() As Integer
            Get
                Return CType(GetPropertyValue("S4Future07"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future07", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=145)> Public Property S4Future08() As Integer
            Get
                ' When the stored value is a Short or Integer, converting it to Integer loses
                ' nothing, so this getter cannot overflow on such a value.
                Return CType(GetPropertyValue("S4Future08"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future08", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=146)> Public Property S4Future09() As Integer
            Get
                Return CType(GetPropertyValue("S4Future09"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future09", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=147)> Public Property S4Future10() As Integer
            Get
                Return CType(GetPropertyValue("S4Future10"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("S4Future10", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=148, StringSize:=10)> Public Property S4Future11() As String
            Get
                ' S4Future11 and S4Future12 are Strings again but only 10 characters wide, a third
                ' of the 30 used by S4Future01 and S4Future02.
                Return CType(GetPropertyValue("S4Future11"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future11", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=149, StringSize:=10)> Public Property S4Future12() As String
            Get
                Return CType(GetPropertyValue("S4Future12"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("S4Future12", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=150, StringSize:=10)> Public Property SellingSiteID() As String
            Get
                ' SellingSiteID, ShipSiteID and SiteID are all 10 characters wide, so any of the
                ' three can be assigned to another within its declared width.
                Return CType(GetPropertyValue("SellingSiteID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SellingSiteID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=151, StringSize:=60)> Public Property ShipAddr1() As String
            Get
                Return CType(GetPropertyValue("ShipAddr1"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipAddr1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=152, StringSize:=60)> Public Property ShipAddr2() As String
            Get
                Return CType(GetPropertyValue("ShipAddr2"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipAddr2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=153, StringSize:=10)> Public Property ShipAddrID() As String
            Get
                ' ShipAddrID is 10 characters wide, as are ShiptoID and ShipVendAddrID.
                Return CType(GetPropertyValue("ShipAddrID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipAddrID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=154)> Public Property ShipAddrSpecial() As Short
            Get
                Return CType(GetPropertyValue("ShipAddrSpecial"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("ShipAddrSpecial", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=155, StringSize:=30)> Public Property ShipAttn() As String
            Get
                Return CType(GetPropertyValue("ShipAttn"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipAttn", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=156, StringSize:=30)> Public Property ShipCity() As String
            Get
                Return CType(GetPropertyValue("ShipCity"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipCity", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=157)> Public Property ShipCmplt() As Short
            Get
                Return CType(GetPropertyValue("ShipCmplt"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("ShipCmplt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=158, StringSize:=3)> Public Property ShipCountry() As String
            Get
                Return CType(GetPropertyValue("ShipCountry"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipCountry", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=159, StringSize:=15)> Public Property ShipCustID() As String
            Get
                Return CType(GetPropertyValue("ShipCustID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipCustID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=160)> Public Property ShipDateAct() As Integer
            Get
                ' ShipDateAct and ShipDatePlan are separate Integers. Subtracting one from the
                ' other gives an Integer, but this class does not define what unit that difference
                ' counts.
                Return CType(GetPropertyValue("ShipDateAct"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("ShipDateAct", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=161)> Public Property ShipDatePlan() As Integer
            Get
                Return CType(GetPropertyValue("ShipDatePlan"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("ShipDatePlan", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=162, StringSize:=10)> Public Property ShipGeoCode() As String
            Get
                Return CType(GetPropertyValue("ShipGeoCode"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipGeoCode", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=163, StringSize:=60)> Public Property ShipName() As String
            Get
                Return CType(GetPropertyValue("ShipName"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipName", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=164, StringSize:=15)> Public Property ShipperID() As String
            Get
                ' ShipperID at 164 sorts after ShipName and before ShipPhone: "shipn" < "shipp".
                ' Within "shipp", the e of ShipperID precedes the h of ShipPhone.
                Return CType(GetPropertyValue("ShipperID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipperID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=165, StringSize:=30)> Public Property ShipPhone() As String
            Get
                Return CType(GetPropertyValue("ShipPhone"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipPhone", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=166)> Public Property ShippingConfirmed() As Short
            Get
                ' ShippingConfirmed and ShippingManifested follow ShipPhone because "shipph" sorts
                ' before "shippi".
                Return CType(GetPropertyValue("ShippingConfirmed"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("ShippingConfirmed", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=167)> Public Property ShippingManifested() As Short
            Get
                Return CType(GetPropertyValue("ShippingManifested"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("ShippingManifested", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=168, StringSize:=10)> Public Property ShipRegisterID() As String
            Get
                Return CType(GetPropertyValue("ShipRegisterID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipRegisterID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=169, StringSize:=10)> Public Property ShipSiteID() As String
            Get
                Return CType(GetPropertyValue("ShipSiteID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipSiteID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=170, StringSize:=3)> Public Property ShipState() As String
            Get
                Return CType(GetPropertyValue("ShipState"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipState", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=171, StringSize:=10)> Public Property ShiptoID() As String
            Get
                ' ShiptoID, with its lowercase t, sorts after ShipState at 170 because "shipst"
                ' precedes "shipto".
                Return CType(GetPropertyValue("ShiptoID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShiptoID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=172, StringSize:=1)> Public Property ShiptoType() As String
            Get
                Return CType(GetPropertyValue("ShiptoType"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShiptoType", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=173, StringSize:=10)> Public Property ShipVendAddrID() As String
            Get
                ' ShipVendAddrID precedes ShipVendID because "shipvenda" sorts before "shipvendi".
                ' The two differ in width, 10 against 15.
                Return CType(GetPropertyValue("ShipVendAddrID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipVendAddrID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=174, StringSize:=15)> Public Property ShipVendID() As String
            Get
                Return CType(GetPropertyValue("ShipVendID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipVendID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=175, StringSize:=15)> Public Property ShipViaID() As String
            Get
                Return CType(GetPropertyValue("ShipViaID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipViaID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=176, StringSize:=10)> Public Property ShipZip() As String
            Get
                Return CType(GetPropertyValue("ShipZip"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ShipZip", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=177, StringSize:=10)> Public Property SiteID() As String
            Get
                Return CType(GetPropertyValue("SiteID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SiteID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=178, StringSize:=10)> Public Property SlsperID() As String
            Get
                ' SlsperID is compared as typed. Under Option Compare Binary, "ab" and "AB" are
                ' different values.
                Return CType(GetPropertyValue("SlsperID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SlsperID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=179, StringSize:=4)> Public Property SOTypeID() As String
            Get
                ' SOTypeID follows SlsperID because "so" sorts after "sl". An ordinal comparison
                ' would put uppercase O before lowercase l, so this order ignores case.
                Return CType(GetPropertyValue("SOTypeID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SOTypeID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=180, StringSize:=1)> Public Property Status() As String
            Get
                ' In a Select Case on this code, a Case "" branch also matches a getter result of
                ' Nothing, because VB's string = treats Nothing as empty.
                Return CType(GetPropertyValue("Status"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Status", Value)
            End Set
        End Property

        ''' <summary>
        ''' UpperBound 3 gives index0 the values 0 to 3, which is four tax codes of up to 10
        ''' characters each. All four share PropertyIndex 181, which is why TermsID follows at 182
        ''' and not at 185. index0 is Short, so an Integer index from the caller narrows, and Option
        ''' Strict On requires that conversion to be written out.
        ''' </summary>
        <DataBinding(PropertyIndex:=181, StringSize:=10)> <DataArray(Dimension:=0, UpperBound:=3)> Public Property TaxID(ByVal index0 As Short) As String
            Get
                ' The element index travels as a separate argument, and the key stays "TaxID" for
                ' all four elements.
                Return CType(GetPropertyValue("TaxID", index0), String)
            End Get
            Set(ByVal Value As String)
                ' SetPropertyValue takes the index after the value here. The getter takes it
                ' straight after the key, so the argument order differs between the two calls.
                SetPropertyValue("TaxID", Value, index0)
            End Set
        End Property

        ''' <summary>
        ''' This overload has no DataBinding attribute of its own. DataArrayPropertyOverload ties it
        ''' to the name "TaxID", so it takes no PropertyIndex and addresses all four elements
        ''' through one property.
        ''' </summary>
        <DataArrayPropertyOverload(PropertyName:="TaxID")> Public Property TaxID() As String()
            Get
                ' If the stored value is Nothing, CType to String() returns Nothing. Callers
                ' should check for that before indexing into the result.
                Return CType(GetPropertyValue("TaxID"), String())
            End Get
            Set(ByVal Value As String())
                ' The array is passed without an index argument, so this single call covers all of
                ' TaxID instead of four indexed sets.
                SetPropertyValue("TaxID", Value)
            End Set
        End Property

        ''' <summary>
        ''' Index 182 follows TaxID at 181 because the four TaxID elements occupy one index between
        ''' them.
        ''' </summary>
        <DataBinding(PropertyIndex:=182, StringSize:=2)> Public Property TermsID() As String
            Get
                Return CType(GetPropertyValue("TermsID"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TermsID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=183)> Public Property TotBoxes() As Short
            Get
                ' TotBoxes and BoxCntr are both Short. Nothing in this class keeps them equal.
                Return CType(GetPropertyValue("TotBoxes"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("TotBoxes", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=184)> Public Property TotCommCost() As Double
            Get
                Return CType(GetPropertyValue("TotCommCost"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotCommCost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=185)> Public Property TotCost() As Double
            Get
                Return CType(GetPropertyValue("TotCost"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotCost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=186)> Public Property TotFrtCost() As Double
            Get
                Return CType(GetPropertyValue("TotFrtCost"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotFrtCost", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=187)> Public Property TotFrtInvc() As Double
            Get
                Return CType(GetPropertyValue("TotFrtInvc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotFrtInvc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=188)> Public Property TotInvc() As Double
            Get
                Return CType(GetPropertyValue("TotInvc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotInvc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=189)> Public Property TotLineDisc() As Double
            Get
                Return CType(GetPropertyValue("TotLineDisc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotLineDisc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=190)> Public Property TotMerch() As Double
            Get
                Return CType(GetPropertyValue("TotMerch"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotMerch", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=191)> Public Property TotMisc() As Double
            Get
                Return CType(GetPropertyValue("TotMisc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotMisc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=192)> Public Property TotPallets() As Short
            Get
                Return CType(GetPropertyValue("TotPallets"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("TotPallets", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=193)> Public Property TotPmt() As Double
            Get
                Return CType(GetPropertyValue("TotPmt"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotPmt", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=194)> Public Property TotShipWght() As Double
            Get
                Return CType(GetPropertyValue("TotShipWght"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotShipWght", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=195)> Public Property TotTax() As Double
            Get
                ' TotTax and TotTxbl are independent Doubles. If TotTxbl is 0, TotTax / TotTxbl
                ' gives Infinity, or NaN when both are 0, because Double division does not throw.
                Return CType(GetPropertyValue("TotTax"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotTax", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=196)> Public Property TotTxbl() As Double
            Get
                Return CType(GetPropertyValue("TotTxbl"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("TotTxbl", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=197, StringSize:=25)> Public Property TrackingNbr() As String
            Get
                Return CType(GetPropertyValue("TrackingNbr"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TrackingNbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=198)> Public Property TransitTime() As Short
            Get
                ' A TransitTime of 32,768 or more cannot be passed to the Short setter.
                Return CType(GetPropertyValue("TransitTime"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("TransitTime", Value)
            End Set
        End Property

        ''' <summary>
        ''' Indices follow the names in text order, so User10 at 200 sits between User1 at 199 and
        ''' User2 at 201. Types differ across the User group. User1 to User4 are String of 30
        ''' characters, User5 and User6 are Double, User7 and User8 are String of 10 characters, and
        ''' User9 and User10 are Integer.
        ''' </summary>
        <DataBinding(PropertyIndex:=199, StringSize:=30)> Public Property User1() As String
            Get
                Return CType(GetPropertyValue("User1"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=200)> Public Property User10() As Integer
            Get
                Return CType(GetPropertyValue("User10"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("User10", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=201, StringSize:=30)> Public Property User2() As String
            Get
                Return CType(GetPropertyValue("User2"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=202, StringSize:=30)> Public Property User3() As String
            Get
                Return CType(GetPropertyValue("User3"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=203, StringSize:=30)> Public Property User4() As String
            Get
                Return CType(GetPropertyValue("User4"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User4", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=204)> Public Property User5() As Double
            Get
                Return CType(GetPropertyValue("User5"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("User5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=205)> Public Property User6() As Double
            Get
                Return CType(GetPropertyValue("User6"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("User6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=206, StringSize:=10)> Public Property User7() As String
            Get
                Return CType(GetPropertyValue("User7"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=207, StringSize:=10)> Public Property User8() As String
            Get
                Return CType(GetPropertyValue("User8"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("User8", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=208)> Public Property User9() As Integer
            Get
                ' User9 at 208 is the last of the User group. User10 sits eight places earlier at
                ' 200 because of text order.
                Return CType(GetPropertyValue("User9"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("User9", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=209)> Public Property WeekendDelivery() As Short
            Get
                ' WeekendDelivery at 209 is the first of the W names, before WholeOrdDisc, because
                ' "we" precedes "wh".
                Return CType(GetPropertyValue("WeekendDelivery"), Short)
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("WeekendDelivery", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=210)> Public Property WholeOrdDisc() As Double
            Get
                Return CType(GetPropertyValue("WholeOrdDisc"), Double)
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("WholeOrdDisc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=211)> Public Property WorkflowID() As Integer
            Get
                ' WorkflowID is an Integer and WorkflowStatus a single character. They are
                ' separate keys, so setting one does not change the other.
                Return CType(GetPropertyValue("WorkflowID"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("WorkflowID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=212, StringSize:=1)> Public Property WorkflowStatus() As String
            Get
                Return CType(GetPropertyValue("WorkflowStatus"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("WorkflowStatus", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=213)> Public Property WSID() As Integer
            Get
                ' WSID and WSID01 mirror ASID and ASID01: both pairs are Integer and sit at
                ' adjacent indices, with the shorter name first.
                Return CType(GetPropertyValue("WSID"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("WSID", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=214)> Public Property WSID01() As Integer
            Get
                Return CType(GetPropertyValue("WSID01"), Integer)
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("WSID01", Value)
            End Set
        End Property

        ''' <summary>
        ''' Zone holds the highest index, 215. A field appended after it takes 216, which leaves
        ''' every existing index where it is.
        ''' </summary>
        <DataBinding(PropertyIndex:=215, StringSize:=6)> Public Property Zone() As String
            Get
                ' Zone shares its 6-character width with AccrPerPost, BMIRtTp, CuryRateType,
                ' PerClosed and PerPost.
                Return CType(GetPropertyValue("Zone"), String)
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Zone", Value)
            End Set
        End Property
    End Class
End Module
