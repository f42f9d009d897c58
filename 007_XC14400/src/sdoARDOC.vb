''' <summary>
''' Declares a record class with one typed property per stored field, plus two module-level
''' instances of it. Each property reads and writes through the inherited GetPropertyValue and
''' SetPropertyValue of Solomon.Kernel.SolomonDataObject, passing its own name as the key. The base
''' object therefore holds every value, and this class only converts values to and from .NET types.
''' The DataBinding attributes give each field a PropertyIndex from 0 to 106 in declaration order
''' and give each String field a StringSize. Six fields also carry a DataArray attribute and take an
''' Int16 index. Because the module members are Public, any code in the project can read or change
''' bARDoc and nARDoc, so both act as shared global state.
''' </summary>
Module sdoARDOC
    ''' <summary>
    ''' Created by the module's initializer and then kept for the life of the program. Nothing in
    ''' this module resets it, so a value one caller sets stays visible to every other caller until
    ''' something overwrites it.
    ''' </summary>
    Public bARDoc As New ARDoc()
    ''' <summary>
    ''' A second instance of the same class, with its own base object and therefore its own values.
    ''' Setting a field on nARDoc leaves the same field on bARDoc unchanged, and the reverse also
    ''' holds. Moving data between them means assigning each property in turn.
    ''' </summary>
    Public nARDoc As New ARDoc()

    ''' <summary>
    ''' Adds no fields of its own; all storage sits behind the base-class calls. To add a field,
    ''' copy the pattern below. Give it a DataBinding attribute with an unused PropertyIndex, add a
    ''' StringSize when its type is String, and use the same key string in both the getter and the
    ''' setter.
    ''' </summary>
    Public Class ARDoc
        Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' Every scalar property follows this pattern. The getter fetches the stored Object by key
        ''' and converts it with CStr, CDbl, CInt or CShort to the declared type, and the setter
        ''' hands the value to the base class unchanged. StringSize:=30 is only attribute metadata
        ''' here: the setter neither trims nor pads, so a longer string reaches SetPropertyValue
        ''' exactly as given.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=30)> _
        Public Property AcctNbr() As [String]
            Get
                ' The key must be spelled the same as in the setter below. If the two differed, a
                ' value written through this property could never be read back through it.
                Return CStr(GetPropertyValue("AcctNbr"))
            End Get
            Set(ByVal value As [String])
                ' The value goes to the base object as passed. No validation, rounding or default
                ' is applied at this layer, for this or any other field in the class.
                SetPropertyValue("AcctNbr", value)
            End Set
        End Property

        ''' <summary>
        ''' String fields in this class declare sizes of 1, 2, 4, 6, 8, 10, 15, 16, 24, 25, 30 or
        ''' 32. The size belongs to the field's binding metadata, not to the .NET String, which can
        ''' hold any length.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=10)> _
        Public Property AgentID() As [String]
            Get
                Return CStr(GetPropertyValue("AgentID"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("AgentID", value)
            End Set
        End Property

        ''' <summary>
        ''' Double fields carry no StringSize. In this class only String fields declare one,
        ''' including the indexed TaxId.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> _
        Public Property ApplAmt() As [Double]
            Get
                ' CDbl throws InvalidCastException if the stored Object cannot be converted to
                ' Double. The setter only accepts a Double, so that could happen only if a value
                ' of another type were stored under this key some other way.
                Return CDbl(GetPropertyValue("ApplAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("ApplAmt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=10)> _
        Public Property ApplBatNbr() As [String]
            Get
                Return CStr(GetPropertyValue("ApplBatNbr"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("ApplBatNbr", value)
            End Set
        End Property

        ''' <summary>
        ''' CInt accepts any numeric stored value. A Double of 2.5 would come back as 2 under
        ''' banker's rounding, and a value beyond the Int32 range would raise OverflowException on
        ''' read.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=4)> _
        Public Property ApplBatSeq() As [Int32]
            Get
                ' Returns Int32, so sequence values above 2147483647 cannot pass through this
                ' property.
                Return CInt(GetPropertyValue("ApplBatSeq"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("ApplBatSeq", value)
            End Set
        End Property

        ''' <summary>
        ''' ASID and WSID, the first and last fields, are both plain Int32 values with no index or
        ''' size. Nothing here ties them to each other.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=5)> _
        Public Property ASID() As [Int32]
            Get
                Return CInt(GetPropertyValue("ASID"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("ASID", value)
            End Set
        End Property

        ''' <summary>
        ''' BankAcct and BankSub have Orig-prefixed twins further down, OrigBankAcct and
        ''' OrigBankSub, with the same string sizes of 10 and 24. Each of the four is stored under
        ''' its own key, so copying one into its twin has to be done explicitly.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=10)> _
        Public Property BankAcct() As [String]
            Get
                Return CStr(GetPropertyValue("BankAcct"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("BankAcct", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=7, StringSize:=10)> _
        Public Property BankID() As [String]
            Get
                Return CStr(GetPropertyValue("BankID"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("BankID", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=24)> _
        Public Property BankSub() As [String]
            Get
                Return CStr(GetPropertyValue("BankSub"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("BankSub", value)
            End Set
        End Property

        ''' <summary>
        ''' BatNbr and BatSeq stand apart from ApplBatNbr and ApplBatSeq above. Setting one pair
        ''' leaves the other pair's stored values as they were.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=10)> _
        Public Property BatNbr() As [String]
            Get
                Return CStr(GetPropertyValue("BatNbr"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("BatNbr", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=10)> _
        Public Property BatSeq() As [Int32]
            Get
                Return CInt(GetPropertyValue("BatSeq"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("BatSeq", value)
            End Set
        End Property

        ''' <summary>
        ''' Dates here, such as Cleardate, CuryEffDate, DiscDate, DocDate, DueDate and StmtDate, are
        ''' typed Int32 rather than Date. The getter returns the raw integer with no calendar
        ''' conversion, so any comparison or arithmetic a caller does works on that integer.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=11)> _
        Public Property Cleardate() As [Int32]
            Get
                Return CInt(GetPropertyValue("Cleardate"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("Cleardate", value)
            End Set
        End Property

        ''' <summary>
        ''' CmmnAmt and CmmnPct are separate stored values, and nothing in this class derives one
        ''' from the other. A caller that changes one and needs them to agree must also set the
        ''' other.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=12)> _
        Public Property CmmnAmt() As [Double]
            Get
                Return CDbl(GetPropertyValue("CmmnAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CmmnAmt", value)
            End Set
        End Property

        ''' <summary>
        ''' A percentage held as a plain Double. The property applies no range check, so negative
        ''' values or values above 100 pass through unchanged.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=13)> _
        Public Property CmmnPct() As [Double]
            Get
                Return CDbl(GetPropertyValue("CmmnPct"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CmmnPct", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=14, StringSize:=10)> _
        Public Property ContractID() As [String]
            Get
                Return CStr(GetPropertyValue("ContractID"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("ContractID", value)
            End Set
        End Property

        ''' <summary>
        ''' CpnyID and OrigCpnyID are separate keys with the same size of 10. Reading one never
        ''' falls back to the other when it is blank.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=15, StringSize:=10)> _
        Public Property CpnyID() As [String]
            Get
                Return CStr(GetPropertyValue("CpnyID"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("CpnyID", value)
            End Set
        End Property

        ''' <summary>
        ''' Crtd_DateTime and LUpd_DateTime are Int32 like the other date fields. Neither accessor
        ''' fills them in automatically; they hold only what a caller or the base class stores.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=16)> _
        Public Property Crtd_DateTime() As [Int32]
            Get
                Return CInt(GetPropertyValue("Crtd_DateTime"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("Crtd_DateTime", value)
            End Set
        End Property

        ''' <summary>
        ''' Crtd_Prog and LUpd_Prog are sized 8, while Crtd_User and LUpd_User are sized 10. Any
        ''' length rule is left to the binding metadata, not checked in these setters.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=17, StringSize:=8)> _
        Public Property Crtd_Prog() As [String]
            Get
                Return CStr(GetPropertyValue("Crtd_Prog"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("Crtd_Prog", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=18, StringSize:=10)> _
        Public Property Crtd_User() As [String]
            Get
                Return CStr(GetPropertyValue("Crtd_User"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("Crtd_User", value)
            End Set
        End Property

        ''' <summary>
        ''' CShort raises OverflowException when the stored value lies outside -32768 to 32767. For
        ''' example, a stored 40000 would fail on read instead of wrapping to a negative number.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=19)> _
        Public Property CurrentNbr() As [Int16]
            Get
                Return CShort(GetPropertyValue("CurrentNbr"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("CurrentNbr", value)
            End Set
        End Property

        ''' <summary>
        ''' Each Cury-prefixed amount is stored beside its base counterpart, such as CuryApplAmt
        ''' with ApplAmt or CuryDocBal with DocBal. Setting one does not touch the other, and
        ''' neither accessor consults CuryRate_Renamed or CuryMultDiv. Keeping each pair consistent
        ''' rests with whoever sets them.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=20)> _
        Public Property CuryApplAmt() As [Double]
            Get
                ' Reads only this key. Even if ApplAmt and CuryRate_Renamed are both set, this
                ' getter returns whatever was last stored here, not a product or quotient of them.
                Return CDbl(GetPropertyValue("CuryApplAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryApplAmt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=21)> _
        Public Property CuryClearAmt() As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryClearAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryClearAmt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=22)> _
        Public Property CuryCmmnAmt() As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryCmmnAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryCmmnAmt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=23)> _
        Public Property CuryDiscApplAmt() As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryDiscApplAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryDiscApplAmt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=24)> _
        Public Property CuryDiscBal() As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryDiscBal"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryDiscBal", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=25)> _
        Public Property CuryDocBal() As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryDocBal"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryDocBal", value)
            End Set
        End Property

        ''' <summary>
        ''' CuryEffDate is an Int32 date like the other date fields, read without conversion.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=26)> _
        Public Property CuryEffDate() As [Int32]
            Get
                Return CInt(GetPropertyValue("CuryEffDate"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("CuryEffDate", value)
            End Set
        End Property

        ''' <summary>
        ''' StringSize:=4 is the only size-4 field in the class.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=27, StringSize:=4)> _
        Public Property CuryId() As [String]
            Get
                Return CStr(GetPropertyValue("CuryId"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("CuryId", value)
            End Set
        End Property

        ''' <summary>
        ''' A one-character field stored as a String. The property does not restrict which
        ''' characters may be written, so any string, of any length, reaches the base object.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=28, StringSize:=1)> _
        Public Property CuryMultDiv() As [String]
            Get
                Return CStr(GetPropertyValue("CuryMultDiv"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("CuryMultDiv", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=29)> _
        Public Property CuryOrigDocAmt() As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryOrigDocAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryOrigDocAmt", value)
            End Set
        End Property

        ''' <summary>
        ''' The _Renamed suffix is part of the key string as well as the property name, so the two
        ''' agree. Renaming the property in code without changing both key strings keeps reads and
        ''' writes on the same slot. Changing the key in only one accessor would split them.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=30)> _
        Public Property CuryRate_Renamed() As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryRate_Renamed"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryRate_Renamed", value)
            End Set
        End Property

        ''' <summary>
        ''' StringSize:=6 here matches PerClosed, PerEnt and PerPost further down, but the class
        ''' keeps no link between these fields.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=31, StringSize:=6)> _
        Public Property CuryRateType() As [String]
            Get
                Return CStr(GetPropertyValue("CuryRateType"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("CuryRateType", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=32)> _
        Public Property CuryStmtBal() As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryStmtBal"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("CuryStmtBal", value)
            End Set
        End Property

        ''' <summary>
        ''' Default makes this property the class indexer, so bARDoc(2) means bARDoc.CuryTaxTot(2).
        ''' Indexing an ARDoc instance directly always reaches this field, never TaxTot or the other
        ''' arrays. UpperBound:=3 is declared for dimension 0, but the index is forwarded with no
        ''' range check in this class.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=33)> _
        <Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> _
        Default Public Property CuryTaxTot(ByVal index0 As [Int16]) As [Double]
            Get
                ' The index follows the key in the getter, while the setter below passes the value
                ' before the index. This ordering is the same in every indexed property here.
                Return CDbl(GetPropertyValue("CuryTaxTot", index0))
            End Get
            Set(ByVal value As [Double])
                ' Example: bARDoc(2) = 15.5 arrives here with value 15.5 and index0 2. A later
                ' read of bARDoc.CuryTaxTot(2) returns 15.5, while bARDoc.CuryTaxTot(1) keeps
                ' whatever it held before.
                SetPropertyValue("CuryTaxTot", value, index0)
            End Set
        End Property

        ''' <summary>
        ''' Same indexed pattern as CuryTaxTot, but without Default, so callers must name it and
        ''' pass the index, as in bARDoc.CuryTxblTot(0).
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=34)> _
        <Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> _
        Public Property CuryTxblTot(ByVal index0 As [Int16]) As [Double]
            Get
                Return CDbl(GetPropertyValue("CuryTxblTot", index0))
            End Get
            Set(ByVal setval As [Double])
                SetPropertyValue("CuryTxblTot", setval, index0)
            End Set
        End Property

        ''' <summary>
        ''' CustId is sized 15, like OrdNbr. CustOrdNbr, a different key, is sized 25.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=35, StringSize:=15)> _
        Public Property CustId() As [String]
            Get
                Return CStr(GetPropertyValue("CustId"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("CustId", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=36, StringSize:=25)> _
        Public Property CustOrdNbr() As [String]
            Get
                Return CStr(GetPropertyValue("CustOrdNbr"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("CustOrdNbr", value)
            End Set
        End Property

        ''' <summary>
        ''' Cycle and NbrCycle are both Int16 and stored independently. Neither accessor compares
        ''' one against the other.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=37)> _
        Public Property Cycle() As [Int16]
            Get
                Return CShort(GetPropertyValue("Cycle"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("Cycle", value)
            End Set
        End Property

        ''' <summary>
        ''' DiscApplAmt and DiscBal are separate values. Applying an amount through DiscApplAmt does
        ''' not reduce DiscBal here.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=38)> _
        Public Property DiscApplAmt() As [Double]
            Get
                Return CDbl(GetPropertyValue("DiscApplAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("DiscApplAmt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=39)> _
        Public Property DiscBal() As [Double]
            Get
                Return CDbl(GetPropertyValue("DiscBal"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("DiscBal", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=40)> _
        Public Property DiscDate() As [Int32]
            Get
                Return CInt(GetPropertyValue("DiscDate"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("DiscDate", value)
            End Set
        End Property

        ''' <summary>
        ''' DocBal is not recalculated from OrigDocAmt, ApplAmt or any other field. It returns
        ''' exactly the last value stored under its key.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=41)> _
        Public Property DocBal() As [Double]
            Get
                Return CDbl(GetPropertyValue("DocBal"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("DocBal", value)
            End Set
        End Property

        ''' <summary>
        ''' DocClass holds one character, and DocType just below holds two. Neither setter checks
        ''' the value against a list.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=42, StringSize:=1)> _
        Public Property DocClass() As [String]
            Get
                Return CStr(GetPropertyValue("DocClass"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("DocClass", value)
            End Set
        End Property

        ''' <summary>
        ''' An Int32 like the other dates. Comparing DocDate with DueDate compares the two raw
        ''' integers.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=43)> _
        Public Property DocDate() As [Int32]
            Get
                Return CInt(GetPropertyValue("DocDate"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("DocDate", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=44, StringSize:=30)> _
        Public Property DocDesc() As [String]
            Get
                Return CStr(GetPropertyValue("DocDesc"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("DocDesc", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=45, StringSize:=2)> _
        Public Property DocType() As [String]
            Get
                Return CStr(GetPropertyValue("DocType"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("DocType", value)
            End Set
        End Property

        ''' <summary>
        ''' Typed Int16 rather than Boolean, as are NoPrtStmt, OpenDoc and Rlsed. The getter returns
        ''' the stored number unchanged, so callers test it numerically, and any Int16 can be
        ''' written.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=46)> _
        Public Property DraftIssued() As [Int16]
            Get
                Return CShort(GetPropertyValue("DraftIssued"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("DraftIssued", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=47)> _
        Public Property DueDate() As [Int32]
            Get
                Return CInt(GetPropertyValue("DueDate"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("DueDate", value)
            End Set
        End Property

        ''' <summary>
        ''' InstallNbr is Int16, so CShort raises OverflowException on read if the stored value
        ''' falls outside the Int16 range.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=48)> _
        Public Property InstallNbr() As [Int16]
            Get
                Return CShort(GetPropertyValue("InstallNbr"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("InstallNbr", value)
            End Set
        End Property

        ''' <summary>
        ''' JobCntr is Int16 while LineCntr just below is Int32, so the two counters have different
        ''' ranges and overflow at different values when read.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=49)> _
        Public Property JobCntr() As [Int16]
            Get
                Return CShort(GetPropertyValue("JobCntr"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("JobCntr", value)
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class increments LineCntr. It changes only when a caller assigns it.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=50)> _
        Public Property LineCntr() As [Int32]
            Get
                Return CInt(GetPropertyValue("LineCntr"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("LineCntr", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=51)> _
        Public Property LUpd_DateTime() As [Int32]
            Get
                Return CInt(GetPropertyValue("LUpd_DateTime"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("LUpd_DateTime", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=52, StringSize:=8)> _
        Public Property LUpd_Prog() As [String]
            Get
                Return CStr(GetPropertyValue("LUpd_Prog"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("LUpd_Prog", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=53, StringSize:=10)> _
        Public Property LUpd_User() As [String]
            Get
                Return CStr(GetPropertyValue("LUpd_User"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("LUpd_User", value)
            End Set
        End Property

        ''' <summary>
        ''' MasterDocNbr, OrigDocNbr and RefNbr_Renamed all hold 10-character strings under separate
        ''' keys. None of them is filled from another here.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=54, StringSize:=10)> _
        Public Property MasterDocNbr() As [String]
            Get
                Return CStr(GetPropertyValue("MasterDocNbr"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("MasterDocNbr", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=55)> _
        Public Property NbrCycle() As [Int16]
            Get
                Return CShort(GetPropertyValue("NbrCycle"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("NbrCycle", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=56)> _
        Public Property NoPrtStmt() As [Int16]
            Get
                Return CShort(GetPropertyValue("NoPrtStmt"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("NoPrtStmt", value)
            End Set
        End Property

        ''' <summary>
        ''' NoteId is a plain Int32, and the class does nothing beyond storing and returning it.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=57)> _
        Public Property NoteId() As [Int32]
            Get
                Return CInt(GetPropertyValue("NoteId"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("NoteId", value)
            End Set
        End Property

        ''' <summary>
        ''' OpenDoc is read with CShort like the other Int16 fields. It is not converted to Boolean,
        ''' so a stored 2 stays 2.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=58)> _
        Public Property OpenDoc() As [Int16]
            Get
                Return CShort(GetPropertyValue("OpenDoc"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("OpenDoc", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=59, StringSize:=15)> _
        Public Property OrdNbr() As [String]
            Get
                Return CStr(GetPropertyValue("OrdNbr"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("OrdNbr", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=60, StringSize:=10)> _
        Public Property OrigBankAcct() As [String]
            Get
                Return CStr(GetPropertyValue("OrigBankAcct"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("OrigBankAcct", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=61, StringSize:=24)> _
        Public Property OrigBankSub() As [String]
            Get
                Return CStr(GetPropertyValue("OrigBankSub"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("OrigBankSub", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=62, StringSize:=10)> _
        Public Property OrigCpnyID() As [String]
            Get
                Return CStr(GetPropertyValue("OrigCpnyID"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("OrigCpnyID", value)
            End Set
        End Property

        ''' <summary>
        ''' OrigDocAmt and CuryOrigDocAmt are two independent keys. Updating one leaves the other
        ''' unchanged.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=63)> _
        Public Property OrigDocAmt() As [Double]
            Get
                Return CDbl(GetPropertyValue("OrigDocAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("OrigDocAmt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=64, StringSize:=10)> _
        Public Property OrigDocNbr() As [String]
            Get
                Return CStr(GetPropertyValue("OrigDocNbr"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("OrigDocNbr", value)
            End Set
        End Property

        ''' <summary>
        ''' PC_Status and Status are distinct single-character fields under separate keys. Writing
        ''' one has no effect on the other.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=65, StringSize:=1)> _
        Public Property PC_Status() As [String]
            Get
                Return CStr(GetPropertyValue("PC_Status"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("PC_Status", value)
            End Set
        End Property

        ''' <summary>
        ''' PerClosed, PerEnt and PerPost each hold a six-character string, stored and returned as
        ''' is with no parsing.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=66, StringSize:=6)> _
        Public Property PerClosed() As [String]
            Get
                Return CStr(GetPropertyValue("PerClosed"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("PerClosed", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=67, StringSize:=6)> _
        Public Property PerEnt() As [String]
            Get
                Return CStr(GetPropertyValue("PerEnt"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("PerEnt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=68, StringSize:=6)> _
        Public Property PerPost() As [String]
            Get
                Return CStr(GetPropertyValue("PerPost"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("PerPost", value)
            End Set
        End Property

        ''' <summary>
        ''' A single-character string with no check on which characters are written.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=69, StringSize:=1)> _
        Public Property PmtMethod() As [String]
            Get
                Return CStr(GetPropertyValue("PmtMethod"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("PmtMethod", value)
            End Set
        End Property

        ''' <summary>
        ''' ProjectID is sized 16 and TaskID further down is sized 32. These are the largest string
        ''' sizes in the class apart from the 30-character fields.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=70, StringSize:=16)> _
        Public Property ProjectID() As [String]
            Get
                Return CStr(GetPropertyValue("ProjectID"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("ProjectID", value)
            End Set
        End Property

        ''' <summary>
        ''' Like CuryRate_Renamed and Terms_Renamed, the suffix appears in both the property and its
        ''' key, so both must change together if either does.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=71, StringSize:=10)> _
        Public Property RefNbr_Renamed() As [String]
            Get
                Return CStr(GetPropertyValue("RefNbr_Renamed"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("RefNbr_Renamed", value)
            End Set
        End Property

        ''' <summary>
        ''' RGOLAmt is a stored Double, not a value computed from the Cury and base amounts.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=72)> _
        Public Property RGOLAmt() As [Double]
            Get
                Return CDbl(GetPropertyValue("RGOLAmt"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("RGOLAmt", value)
            End Set
        End Property

        ''' <summary>
        ''' Rlsed is Int16 like OpenDoc. Reading it gives the raw stored number.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=73)> _
        Public Property Rlsed() As [Int16]
            Get
                Return CShort(GetPropertyValue("Rlsed"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("Rlsed", value)
            End Set
        End Property

        ''' <summary>
        ''' S4Future01 through S4Future12 use the same accessors as the named fields. They hold two
        ''' 30-character strings, four Doubles, four Int32 values and two 10-character strings, at
        ''' PropertyIndex 74 to 85.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=74, StringSize:=30)> _
        Public Property S4Future01() As [String]
            Get
                Return CStr(GetPropertyValue("S4Future01"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("S4Future01", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=75, StringSize:=30)> _
        Public Property S4Future02() As [String]
            Get
                Return CStr(GetPropertyValue("S4Future02"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("S4Future02", value)
            End Set
        End Property

        ''' <summary>
        ''' S4Future03 through S4Future06 are Doubles read with CDbl.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=76)> _
        Public Property S4Future03() As [Double]
            Get
                Return CDbl(GetPropertyValue("S4Future03"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("S4Future03", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=77)> _
        Public Property S4Future04() As [Double]
            Get
                Return CDbl(GetPropertyValue("S4Future04"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("S4Future04", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=78)> _
        Public Property S4Future05() As [Double]
            Get
                Return CDbl(GetPropertyValue("S4Future05"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("S4Future05", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=79)> _
        Public Property S4Future06() As [Double]
            Get
                Return CDbl(GetPropertyValue("S4Future06"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("S4Future06", value)
            End Set
        End Property

        ''' <summary>
        ''' S4Future07 through S4Future10 are Int32 values read with CInt, with the same overflow
        ''' behaviour as the other Int32 fields.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=80)> _
        Public Property S4Future07() As [Int32]
            Get
                Return CInt(GetPropertyValue("S4Future07"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("S4Future07", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=81)> _
        Public Property S4Future08() As [Int32]
            Get
                Return CInt(GetPropertyValue("S4Future08"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("S4Future08", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=82)> _
        Public Property S4Future09() As [Int32]
            Get
                Return CInt(GetPropertyValue("S4Future09"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("S4Future09", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=83)> _
        Public Property S4Future10() As [Int32]
            Get
                Return CInt(GetPropertyValue("S4Future10"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("S4Future10", value)
            End Set
        End Property

        ''' <summary>
        ''' S4Future11 and S4Future12 are sized 10, not 30 like S4Future01 and S4Future02.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=84, StringSize:=10)> _
        Public Property S4Future11() As [String]
            Get
                Return CStr(GetPropertyValue("S4Future11"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("S4Future11", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=85, StringSize:=10)> _
        Public Property S4Future12() As [String]
            Get
                Return CStr(GetPropertyValue("S4Future12"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("S4Future12", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=86, StringSize:=10)> _
        Public Property ServiceCallID() As [String]
            Get
                Return CStr(GetPropertyValue("ServiceCallID"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("ServiceCallID", value)
            End Set
        End Property

        ''' <summary>
        ''' ShipmentNbr is Int16, so stored values beyond 32767 raise OverflowException on read.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=87)> _
        Public Property ShipmentNbr() As [Int16]
            Get
                Return CShort(GetPropertyValue("ShipmentNbr"))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("ShipmentNbr", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=88, StringSize:=10)> _
        Public Property SlsperId() As [String]
            Get
                Return CStr(GetPropertyValue("SlsperId"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("SlsperId", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=89, StringSize:=1)> _
        Public Property Status() As [String]
            Get
                Return CStr(GetPropertyValue("Status"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("Status", value)
            End Set
        End Property

        ''' <summary>
        ''' StmtBal and CuryStmtBal are separate values, and StmtDate is an Int32 date. The class
        ''' does not set any of them from the others.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=90)> _
        Public Property StmtBal() As [Double]
            Get
                Return CDbl(GetPropertyValue("StmtBal"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("StmtBal", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=91)> _
        Public Property StmtDate() As [Int32]
            Get
                Return CInt(GetPropertyValue("StmtDate"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("StmtDate", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=92, StringSize:=32)> _
        Public Property TaskID() As [String]
            Get
                Return CStr(GetPropertyValue("TaskID"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("TaskID", value)
            End Set
        End Property

        ''' <summary>
        ''' TaxCntr, TaxId, TaxTot and TxblTot each take an Int16 index with UpperBound:=3, and each
        ''' is stored under its own key. Writing TaxId(1) sets nothing in TaxTot(1) or TaxCntr(1),
        ''' so callers that treat matching indexes as one entry must write every array themselves.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=93)> _
        <Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> _
        Public Property TaxCntr(ByVal index0 As [Int16]) As [Int16]
            Get
                ' CShort applies to each element separately, so one out-of-range element raises
                ' OverflowException only when that index is read.
                Return CShort(GetPropertyValue("TaxCntr", index0))
            End Get
            Set(ByVal value As [Int16])
                SetPropertyValue("TaxCntr", value, index0)
            End Set
        End Property

        ''' <summary>
        ''' The only String array in the class. It declares StringSize:=10 together with its
        ''' DataArray bound, and the setter passes strings through untrimmed.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=94, StringSize:=10)> _
        <Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> _
        Public Property TaxId(ByVal index0 As [Int16]) As [String]
            Get
                Return CStr(GetPropertyValue("TaxId", index0))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("TaxId", value, index0)
            End Set
        End Property

        ''' <summary>
        ''' TaxTot and CuryTaxTot share the bound of 3 but are separate arrays. Only CuryTaxTot is
        ''' reachable through the default indexer.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=95)> _
        <Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> _
        Public Property TaxTot(ByVal index0 As [Int16]) As [Double]
            Get
                ' Reads a single element. There is no property here that returns all four elements
                ' or their sum, so totals must be added up by index.
                Return CDbl(GetPropertyValue("TaxTot", index0))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("TaxTot", value, index0)
            End Set
        End Property

        ''' <summary>
        ''' A two-character string under a _Renamed key, with no validation in either accessor.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=96, StringSize:=2)> _
        Public Property Terms_Renamed() As [String]
            Get
                Return CStr(GetPropertyValue("Terms_Renamed"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("Terms_Renamed", value)
            End Set
        End Property

        ''' <summary>
        ''' TxblTot mirrors CuryTxblTot in shape and bound but is stored under its own key.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=97)> _
        <Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> _
        Public Property TxblTot(ByVal index0 As [Int16]) As [Double]
            Get
                Return CDbl(GetPropertyValue("TxblTot", index0))
            End Get
            Set(ByVal setval As [Double])
                SetPropertyValue("TxblTot", setval, index0)
            End Set
        End Property

        ''' <summary>
        ''' User1 through User8 hold two 30-character strings, two Doubles, two 10-character strings
        ''' and two Int32 values, at PropertyIndex 98 to 105.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=98, StringSize:=30)> _
        Public Property User1() As [String]
            Get
                Return CStr(GetPropertyValue("User1"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("User1", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=99, StringSize:=30)> _
        Public Property User2() As [String]
            Get
                Return CStr(GetPropertyValue("User2"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("User2", value)
            End Set
        End Property

        ''' <summary>
        ''' User3 and User4 are Doubles read with CDbl, like the other amounts.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=100)> _
        Public Property User3() As [Double]
            Get
                Return CDbl(GetPropertyValue("User3"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("User3", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=101)> _
        Public Property User4() As [Double]
            Get
                Return CDbl(GetPropertyValue("User4"))
            End Get
            Set(ByVal value As [Double])
                SetPropertyValue("User4", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=102, StringSize:=10)> _
        Public Property User5() As [String]
            Get
                Return CStr(GetPropertyValue("User5"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("User5", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=103, StringSize:=10)> _
        Public Property User6() As [String]
            Get
                Return CStr(GetPropertyValue("User6"))
            End Get
            Set(ByVal value As [String])
                SetPropertyValue("User6", value)
            End Set
        End Property

        ''' <summary>
        ''' User7 and User8 are Int32, read with CInt, so they share the Int32 overflow behaviour
        ''' described for ApplBatSeq.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=104)> _
        Public Property User7() As [Int32]
            Get
                Return CInt(GetPropertyValue("User7"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("User7", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=105)> _
        Public Property User8() As [Int32]
            Get
                Return CInt(GetPropertyValue("User8"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("User8", value)
            End Set
        End Property

        ''' <summary>
        ''' WSID is the last declared field at PropertyIndex 106. The indexes run from 0 to 106
        ''' without a gap, so a field appended after it would keep that sequence by taking 107.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=106)> _
        Public Property WSID() As [Int32]
            Get
                ' Read with CInt like ASID. The class gives WSID no special handling despite its
                ' position at the end.
                Return CInt(GetPropertyValue("WSID"))
            End Get
            Set(ByVal value As [Int32])
                SetPropertyValue("WSID", value)
            End Set
        End Property

   End Class
End Module
