''' <summary>
''' Holds two program-wide ARDoc objects and defines ARDoc as a typed view over a
''' Solomon.Kernel.SolomonDataObject. Each property passes a string key to the base class's
''' GetPropertyValue or SetPropertyValue. The key is spelled exactly like the property name. The
''' getter converts the returned value to the declared type with CStr, CDbl, CInt or CShort. The
''' DataBinding attributes number the 107 properties 0 through 106 in declaration order and give
''' widths for strings. Six properties also take a Short index0, which goes unchanged into both base
''' calls. ARDoc declares no fields, so every read and write goes through the base object.
''' </summary>
Module sdoARDOC

      ''' <summary>
      ''' A module's public members can be reached from anywhere in the program without
      ''' qualification, so every caller sees this one instance. It is created by New when the
      ''' module initializes, and nothing in this module assigns it again.
      ''' </summary>
      Public bARDoc As New ARDoc
      ''' <summary>
      ''' A second instance, separate from the first: each New builds its own base object. A value
      ''' written through one variable therefore never appears when read through the other, unless
      ''' some code copies it across.
      ''' </summary>
      Public nARDoc As New ARDoc

      ''' <summary>
      ''' ARDoc keeps no storage of its own. The inherited base object holds every value, and this
      ''' class only adds property names, .NET types and binding attributes on top of the base
      ''' calls.
      ''' </summary>
      Public Class ARDoc
      Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' PropertyIndex runs 0 through 106, one number per property, in the order the properties
        ''' are declared. A property inserted in the middle would collide with an existing number
        ''' unless every later index is shifted. Appending at the end avoids that.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=30)> Public Property AcctNbr() As String
            Get
                ' The quoted key is the only link between this property and its stored value. If
                ' the property is renamed but the literal is not, it goes on reading the old key,
                ' and the reverse edit reads a different key. CStr then turns the base result into
                ' a String.
                AcctNbr = CStr(GetPropertyValue("AcctNbr"))
            End Get
            Set(ByVal Value As String)
                ' Value is handed to the base exactly as given. The setter neither trims nor pads
                ' it to the 30 characters named in StringSize, so a longer string is not stopped
                ' at this point.
                SetPropertyValue("AcctNbr", Value)
            End Set
        End Property
        ''' <summary>
        ''' StringSize appears only on String properties, never on the numeric ones. Here it
        ''' declares 10 characters, the width shared by most of the identifier-style strings in this
        ''' class.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=10)> Public Property AgentID() As String
                Get
                        ' Assigning to the property's own name inside Get sets the value the
                        ' getter returns. This is the older Visual Basic form of Return and is
                        ' used the same way by every getter below.
                        AgentID = CStr(GetPropertyValue("AgentID"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("AgentID", Value)
                End Set
        End Property
        ''' <summary>
        ''' ApplAmt and CuryApplAmt use separate keys. Each setter writes only its own key, so
        ''' setting one leaves the other unchanged. Keeping the two in agreement is the caller's
        ''' job.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> Public Property ApplAmt() As Double
                Get
                        ' CDbl converts whatever object the base returns. A numeric string such as
                        ' "12.50" is parsed using the current culture, while a value that cannot
                        ' be converted raises InvalidCastException from this getter.
                        ApplAmt = CDbl(GetPropertyValue("ApplAmt"))
                End Get
                Set(ByVal Value As Double)
                        ' The Double is stored without rounding. A caller passing 0.1 + 0.2 stores
                        ' 0.30000000000000004, so any rounding to currency precision has to happen
                        ' before this setter is called.
                        SetPropertyValue("ApplAmt", Value)
                End Set
        End Property
        ''' <summary>
        ''' ApplBatNbr and ApplBatSeq have the same types and widths as BatNbr and BatSeq further
        ''' down (a 10-character String and an Integer). They are still separate keys with no shared
        ''' storage.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=10)> Public Property ApplBatNbr() As String
                Get
                        ApplBatNbr = CStr(GetPropertyValue("ApplBatNbr"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("ApplBatNbr", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=4)> Public Property ApplBatSeq() As Integer
                Get
                        ' CInt raises OverflowException for a number outside the Integer range. It
                        ' rounds a fractional value to the nearest even whole number, so a stored
                        ' 2.5 would come back as 2 and a stored 3.5 as 4.
                        ApplBatSeq = CInt(GetPropertyValue("ApplBatSeq"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("ApplBatSeq", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=5)> Public Property ASID() As Integer
                Get
                        ASID = CInt(GetPropertyValue("ASID"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("ASID", Value)
                End Set
        End Property
        ''' <summary>
        ''' BankAcct and BankSub have the same widths, 10 and 24, as OrigBankAcct and OrigBankSub at
        ''' indexes 60 and 61. A value can therefore be copied from one pair to the other without
        ''' exceeding a declared width.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=10)> Public Property BankAcct() As String
                Get
                        BankAcct = CStr(GetPropertyValue("BankAcct"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("BankAcct", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=7, StringSize:=10)> Public Property BankID() As String
                Get
                        BankID = CStr(GetPropertyValue("BankID"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("BankID", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=24)> Public Property BankSub() As String
                Get
                        BankSub = CStr(GetPropertyValue("BankSub"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("BankSub", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=10)> Public Property BatNbr() As String
                Get
                        BatNbr = CStr(GetPropertyValue("BatNbr"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("BatNbr", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=10)> Public Property BatSeq() As Integer
                Get
                        BatSeq = CInt(GetPropertyValue("BatSeq"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("BatSeq", Value)
                End Set
        End Property
        ''' <summary>
        ''' Cleardate is an Integer, as are DiscDate, DocDate, DueDate, StmtDate and CuryEffDate.
        ''' This class does no conversion to or from a .NET Date, so callers receive the raw whole
        ''' number.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=11)> Public Property Cleardate() As Integer
                Get
                        Cleardate = CInt(GetPropertyValue("Cleardate"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("Cleardate", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=12)> Public Property CmmnAmt() As Double
                Get
                        CmmnAmt = CDbl(GetPropertyValue("CmmnAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CmmnAmt", Value)
                End Set
        End Property
        ''' <summary>
        ''' CmmnPct is an independent Double. Nothing in this class recomputes CmmnAmt or
        ''' CuryCmmnAmt when it changes, and reading it never derives a value from those amounts.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=13)> Public Property CmmnPct() As Double
                Get
                        CmmnPct = CDbl(GetPropertyValue("CmmnPct"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CmmnPct", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=14, StringSize:=10)> Public Property ContractID() As String
                Get
                        ContractID = CStr(GetPropertyValue("ContractID"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("ContractID", Value)
                End Set
        End Property
        ''' <summary>
        ''' CpnyID and OrigCpnyID both declare 10 characters, so they can be compared or copied
        ''' between each other without any width adjustment.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=15, StringSize:=10)> Public Property CpnyID() As String
                Get
                        CpnyID = CStr(GetPropertyValue("CpnyID"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("CpnyID", Value)
                End Set
        End Property
        ''' <summary>
        ''' The Crtd_ group (DateTime, Prog, User) and the LUpd_ group at indexes 51 to 53 match in
        ''' type and width: an Integer, then an 8-character String, then a 10-character String.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=16)> Public Property Crtd_DateTime() As Integer
                Get
                        Crtd_DateTime = CInt(GetPropertyValue("Crtd_DateTime"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("Crtd_DateTime", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=17, StringSize:=8)> Public Property Crtd_Prog() As String
                Get
                        Crtd_Prog = CStr(GetPropertyValue("Crtd_Prog"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("Crtd_Prog", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=18, StringSize:=10)> Public Property Crtd_User() As String
                Get
                        Crtd_User = CStr(GetPropertyValue("Crtd_User"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("Crtd_User", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=19)> Public Property CurrentNbr() As Short
                Get
                        ' CShort narrows to 16 bits. A stored 40000 raises OverflowException
                        ' instead of wrapping, so values read through this getter must lie between
                        ' -32768 and 32767.
                        CurrentNbr = CShort(GetPropertyValue("CurrentNbr"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("CurrentNbr", Value)
                End Set
        End Property
        ''' <summary>
        ''' The Cury-prefixed amounts form one run from index 20 to 34. Each has a key of its own,
        ''' and none of these getters calculates its result from the matching non-Cury amount.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=20)> Public Property CuryApplAmt() As Double
                Get
                        CuryApplAmt = CDbl(GetPropertyValue("CuryApplAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryApplAmt", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=21)> Public Property CuryClearAmt() As Double
                Get
                        CuryClearAmt = CDbl(GetPropertyValue("CuryClearAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryClearAmt", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=22)> Public Property CuryCmmnAmt() As Double
                Get
                        CuryCmmnAmt = CDbl(GetPropertyValue("CuryCmmnAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryCmmnAmt", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=23)> Public Property CuryDiscApplAmt() As Double
                Get
                        CuryDiscApplAmt = CDbl(GetPropertyValue("CuryDiscApplAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryDiscApplAmt", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=24)> Public Property CuryDiscBal() As Double
                Get
                        CuryDiscBal = CDbl(GetPropertyValue("CuryDiscBal"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryDiscBal", Value)
                End Set
        End Property
        ''' <summary>
        ''' CuryDocBal and DocBal, at index 41, are stored independently. Applying an amount through
        ''' this class updates neither balance unless the caller sets it.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=25)> Public Property CuryDocBal() As Double
                Get
                        CuryDocBal = CDbl(GetPropertyValue("CuryDocBal"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryDocBal", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=26)> Public Property CuryEffDate() As Integer
                Get
                        CuryEffDate = CInt(GetPropertyValue("CuryEffDate"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("CuryEffDate", Value)
                End Set
        End Property
        ''' <summary>
        ''' CuryId is declared only 4 characters wide, the narrowest identifier here apart from the
        ''' one- and two-character codes.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=27, StringSize:=4)> Public Property CuryId() As String
                Get
                        CuryId = CStr(GetPropertyValue("CuryId"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("CuryId", Value)
                End Set
        End Property
        ''' <summary>
        ''' A single-character field. The setter accepts a string of any length, so an over-long
        ''' value is passed through to the base unchanged.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=28, StringSize:=1)> Public Property CuryMultDiv() As String
                Get
                        CuryMultDiv = CStr(GetPropertyValue("CuryMultDiv"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("CuryMultDiv", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=29)> Public Property CuryOrigDocAmt() As Double
                Get
                        CuryOrigDocAmt = CDbl(GetPropertyValue("CuryOrigDocAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryOrigDocAmt", Value)
                End Set
        End Property
        ''' <summary>
        ''' The key literal keeps the _Renamed suffix, so it matches the property name as it stands.
        ''' Dropping the suffix from either the name or the literal alone would make them refer to
        ''' different keys.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=30)> Public Property CuryRate_Renamed() As Double
                Get
                        CuryRate_Renamed = CDbl(GetPropertyValue("CuryRate_Renamed"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryRate_Renamed", Value)
                End Set
        End Property
        ''' <summary>
        ''' Declared 6 characters wide, the same width as the PerClosed, PerEnt and PerPost strings
        ''' further down.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=31, StringSize:=6)> Public Property CuryRateType() As String
                Get
                        CuryRateType = CStr(GetPropertyValue("CuryRateType"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("CuryRateType", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=32)> Public Property CuryStmtBal() As Double
                Get
                        CuryStmtBal = CDbl(GetPropertyValue("CuryStmtBal"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryStmtBal", Value)
                End Set
        End Property
        ''' <summary>
        ''' Default makes this the indexer for ARDoc, so bARDoc(2) is the same read as
        ''' bARDoc.CuryTaxTot(2). DataArray with UpperBound 3 describes four slots, indexes 0
        ''' through 3.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=33), Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> Default Public Property CuryTaxTot(ByVal index0 As Short) As Double
                Get
                        ' index0 goes to the base together with the key and selects one slot. The
                        ' getter does no range check itself, so an index such as 4 or -1 is passed
                        ' through as given.
                        CuryTaxTot = CDbl(GetPropertyValue("CuryTaxTot", index0))
                End Get
                Set(ByVal Value As Double)
                        ' SetPropertyValue takes the value before the index, the opposite of the
                        ' property's own parameter order. New indexed setters must use the same
                        ' argument order.
                        SetPropertyValue("CuryTaxTot", Value, index0)
                End Set
        End Property
        ''' <summary>
        ''' CuryTxblTot declares the same four-slot layout as CuryTaxTot but is not the default
        ''' member, so callers must name it, for example bARDoc.CuryTxblTot(0).
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=34), Solomon.Kernel.DataArray(Dimension:=0, UpperBound:=3)> Public Property CuryTxblTot(ByVal index0 As Short) As Double
                Get
                        CuryTxblTot = CDbl(GetPropertyValue("CuryTxblTot", index0))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("CuryTxblTot", Value, index0)
                End Set
        End Property
        ''' <summary>
        ''' CustId is 15 characters wide, wider than the usual 10. A value that fits the other ID
        ''' fields may not fit here, and the reverse also holds.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=35, StringSize:=15)> Public Property CustId() As String
                Get
                        CustId = CStr(GetPropertyValue("CustId"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("CustId", Value)
                End Set
        End Property
        ''' <summary>
        ''' CustOrdNbr allows 25 characters, while OrdNbr at index 59 allows 15. Copying from the
        ''' first to the second can produce a value longer than its declared width.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=36, StringSize:=25)> Public Property CustOrdNbr() As String
                Get
                        CustOrdNbr = CStr(GetPropertyValue("CustOrdNbr"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("CustOrdNbr", Value)
                End Set
        End Property
        ''' <summary>
        ''' Cycle and NbrCycle, at index 55, are both Short. Arithmetic on them in caller code is
        ''' limited to the 16-bit range on the way back in through the setter.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=37)> Public Property Cycle() As Short
                Get
                        Cycle = CShort(GetPropertyValue("Cycle"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("Cycle", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=38)> Public Property DiscApplAmt() As Double
                Get
                        DiscApplAmt = CDbl(GetPropertyValue("DiscApplAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("DiscApplAmt", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=39)> Public Property DiscBal() As Double
                Get
                        DiscBal = CDbl(GetPropertyValue("DiscBal"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("DiscBal", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=40)> Public Property DiscDate() As Integer
                Get
                        DiscDate = CInt(GetPropertyValue("DiscDate"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("DiscDate", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=41)> Public Property DocBal() As Double
                Get
                        DocBal = CDbl(GetPropertyValue("DocBal"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("DocBal", Value)
                End Set
        End Property
        ''' <summary>
        ''' DocClass holds one character, and DocType two. Like every string setter here, neither
        ''' checks the length of what it is given.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=42, StringSize:=1)> Public Property DocClass() As String
                Get
                        DocClass = CStr(GetPropertyValue("DocClass"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("DocClass", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=43)> Public Property DocDate() As Integer
                Get
                        DocDate = CInt(GetPropertyValue("DocDate"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("DocDate", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=44, StringSize:=30)> Public Property DocDesc() As String
                Get
                        DocDesc = CStr(GetPropertyValue("DocDesc"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("DocDesc", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=45, StringSize:=2)> Public Property DocType() As String
                Get
                        DocType = CStr(GetPropertyValue("DocType"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("DocType", Value)
                End Set
        End Property
        ''' <summary>
        ''' DraftIssued is one of several Short properties, along with NoPrtStmt, OpenDoc and Rlsed.
        ''' The getter returns whatever whole number is stored, with no mapping to Boolean.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=46)> Public Property DraftIssued() As Short
                Get
                        DraftIssued = CShort(GetPropertyValue("DraftIssued"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("DraftIssued", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=47)> Public Property DueDate() As Integer
                Get
                        DueDate = CInt(GetPropertyValue("DueDate"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("DueDate", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=48)> Public Property InstallNbr() As Short
                Get
                        InstallNbr = CShort(GetPropertyValue("InstallNbr"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("InstallNbr", Value)
                End Set
        End Property
        ''' <summary>
        ''' JobCntr is a Short while LineCntr just below is an Integer. Through CShort and CInt the
        ''' two overflow at different points: above 32767 for JobCntr and above 2147483647 for
        ''' LineCntr.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=49)> Public Property JobCntr() As Short
                Get
                        JobCntr = CShort(GetPropertyValue("JobCntr"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("JobCntr", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=50)> Public Property LineCntr() As Integer
                Get
                        LineCntr = CInt(GetPropertyValue("LineCntr"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("LineCntr", Value)
                End Set
        End Property
        ''' <summary>
        ''' Like Crtd_DateTime, this stamp is an Integer. The setter stores whatever number it
        ''' receives and does not fill in the current time by itself.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=51)> Public Property LUpd_DateTime() As Integer
                Get
                        LUpd_DateTime = CInt(GetPropertyValue("LUpd_DateTime"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("LUpd_DateTime", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=52, StringSize:=8)> Public Property LUpd_Prog() As String
                Get
                        LUpd_Prog = CStr(GetPropertyValue("LUpd_Prog"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("LUpd_Prog", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=53, StringSize:=10)> Public Property LUpd_User() As String
                Get
                        LUpd_User = CStr(GetPropertyValue("LUpd_User"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("LUpd_User", Value)
                End Set
        End Property
        ''' <summary>
        ''' MasterDocNbr and OrigDocNbr both allow 10 characters, the same width as BatNbr and
        ''' RefNbr_Renamed.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=54, StringSize:=10)> Public Property MasterDocNbr() As String
                Get
                        MasterDocNbr = CStr(GetPropertyValue("MasterDocNbr"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("MasterDocNbr", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=55)> Public Property NbrCycle() As Short
                Get
                        NbrCycle = CShort(GetPropertyValue("NbrCycle"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("NbrCycle", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=56)> Public Property NoPrtStmt() As Short
                Get
                        NoPrtStmt = CShort(GetPropertyValue("NoPrtStmt"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("NoPrtStmt", Value)
                End Set
        End Property
        ''' <summary>
        ''' NoteId is an Integer key. A value of 0 is stored and returned like any other number,
        ''' since nothing here treats zero specially.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=57)> Public Property NoteId() As Integer
                Get
                        NoteId = CInt(GetPropertyValue("NoteId"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("NoteId", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=58)> Public Property OpenDoc() As Short
                Get
                        OpenDoc = CShort(GetPropertyValue("OpenDoc"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("OpenDoc", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=59, StringSize:=15)> Public Property OrdNbr() As String
                Get
                        OrdNbr = CStr(GetPropertyValue("OrdNbr"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("OrdNbr", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=60, StringSize:=10)> Public Property OrigBankAcct() As String
                Get
                        OrigBankAcct = CStr(GetPropertyValue("OrigBankAcct"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("OrigBankAcct", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=61, StringSize:=24)> Public Property OrigBankSub() As String
                Get
                        OrigBankSub = CStr(GetPropertyValue("OrigBankSub"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("OrigBankSub", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=62, StringSize:=10)> Public Property OrigCpnyID() As String
                Get
                        OrigCpnyID = CStr(GetPropertyValue("OrigCpnyID"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("OrigCpnyID", Value)
                End Set
        End Property
        ''' <summary>
        ''' OrigDocAmt and CuryOrigDocAmt are separate keys. Writing the amount in one currency
        ''' field leaves the other at its previous value.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=63)> Public Property OrigDocAmt() As Double
                Get
                        OrigDocAmt = CDbl(GetPropertyValue("OrigDocAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("OrigDocAmt", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=64, StringSize:=10)> Public Property OrigDocNbr() As String
                Get
                        OrigDocNbr = CStr(GetPropertyValue("OrigDocNbr"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("OrigDocNbr", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=65, StringSize:=1)> Public Property PC_Status() As String
                Get
                        PC_Status = CStr(GetPropertyValue("PC_Status"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("PC_Status", Value)
                End Set
        End Property
        ''' <summary>
        ''' PerClosed, PerEnt and PerPost are three consecutive 6-character strings at indexes 66 to
        ''' 68. They are read and written independently, with no ordering check between them.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=66, StringSize:=6)> Public Property PerClosed() As String
                Get
                        PerClosed = CStr(GetPropertyValue("PerClosed"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("PerClosed", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=67, StringSize:=6)> Public Property PerEnt() As String
                Get
                        PerEnt = CStr(GetPropertyValue("PerEnt"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("PerEnt", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=68, StringSize:=6)> Public Property PerPost() As String
                Get
                        PerPost = CStr(GetPropertyValue("PerPost"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("PerPost", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=69, StringSize:=1)> Public Property PmtMethod() As String
                Get
                        PmtMethod = CStr(GetPropertyValue("PmtMethod"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("PmtMethod", Value)
                End Set
        End Property
        ''' <summary>
        ''' ProjectID is declared 16 characters and TaskID 32. These are the two widest identifier
        ''' widths in the class after the 30-character text fields.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=70, StringSize:=16)> Public Property ProjectID() As String
                Get
                        ProjectID = CStr(GetPropertyValue("ProjectID"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("ProjectID", Value)
                End Set
        End Property
        ''' <summary>
        ''' As with CuryRate_Renamed, the key includes the suffix. The stored name and the property
        ''' name must change together.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=71, StringSize:=10)> Public Property RefNbr_Renamed() As String
                Get
                        RefNbr_Renamed = CStr(GetPropertyValue("RefNbr_Renamed"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("RefNbr_Renamed", Value)
                End Set
        End Property
        ''' <summary>
        ''' RGOLAmt is a plain Double with no Cury counterpart in this class. It is never computed
        ''' here from the other amounts.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=72)> Public Property RGOLAmt() As Double
                Get
                        RGOLAmt = CDbl(GetPropertyValue("RGOLAmt"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("RGOLAmt", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=73)> Public Property Rlsed() As Short
                Get
                        Rlsed = CShort(GetPropertyValue("Rlsed"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("Rlsed", Value)
                End Set
        End Property
        ''' <summary>
        ''' S4Future01 to S4Future12, at indexes 74 to 85, follow a fixed type pattern: two
        ''' 30-character strings, four Doubles, four Integers, then two 10-character strings.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=74, StringSize:=30)> Public Property S4Future01() As String
                Get
                        S4Future01 = CStr(GetPropertyValue("S4Future01"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("S4Future01", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=75, StringSize:=30)> Public Property S4Future02() As String
                Get
                        S4Future02 = CStr(GetPropertyValue("S4Future02"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("S4Future02", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=76)> Public Property S4Future03() As Double
                Get
                        S4Future03 = CDbl(GetPropertyValue("S4Future03"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("S4Future03", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=77)> Public Property S4Future04() As Double
                Get
                        S4Future04 = CDbl(GetPropertyValue("S4Future04"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("S4Future04", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=78)> Public Property S4Future05() As Double
                Get
                        S4Future05 = CDbl(GetPropertyValue("S4Future05"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("S4Future05", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=79)> Public Property S4Future06() As Double
                Get
                        S4Future06 = CDbl(GetPropertyValue("S4Future06"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("S4Future06", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=80)> Public Property S4Future07() As Integer
                Get
                        S4Future07 = CInt(GetPropertyValue("S4Future07"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("S4Future07", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=81)> Public Property S4Future08() As Integer
                Get
                        S4Future08 = CInt(GetPropertyValue("S4Future08"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("S4Future08", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=82)> Public Property S4Future09() As Integer
                Get
                        S4Future09 = CInt(GetPropertyValue("S4Future09"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("S4Future09", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=83)> Public Property S4Future10() As Integer
                Get
                        S4Future10 = CInt(GetPropertyValue("S4Future10"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("S4Future10", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=84, StringSize:=10)> Public Property S4Future11() As String
                Get
                        S4Future11 = CStr(GetPropertyValue("S4Future11"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("S4Future11", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=85, StringSize:=10)> Public Property S4Future12() As String
                Get
                        S4Future12 = CStr(GetPropertyValue("S4Future12"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("S4Future12", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=86, StringSize:=10)> Public Property ServiceCallID() As String
                Get
                        ServiceCallID = CStr(GetPropertyValue("ServiceCallID"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("ServiceCallID", Value)
                End Set
        End Property
        ''' <summary>
        ''' ShipmentNbr is a Short, so a stored number above 32767 raises OverflowException on read.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=87)> Public Property ShipmentNbr() As Short
                Get
                        ShipmentNbr = CShort(GetPropertyValue("ShipmentNbr"))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("ShipmentNbr", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=88, StringSize:=10)> Public Property SlsperId() As String
                Get
                        SlsperId = CStr(GetPropertyValue("SlsperId"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("SlsperId", Value)
                End Set
        End Property
        ''' <summary>
        ''' Status is one character wide. Any string can be set, and the getter returns it through
        ''' CStr unchanged.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=89, StringSize:=1)> Public Property Status() As String
                Get
                        Status = CStr(GetPropertyValue("Status"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("Status", Value)
                End Set
        End Property
        ''' <summary>
        ''' StmtBal and CuryStmtBal are stored separately. Reading one never reflects a change made
        ''' only to the other.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=90)> Public Property StmtBal() As Double
                Get
                        StmtBal = CDbl(GetPropertyValue("StmtBal"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("StmtBal", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=91)> Public Property StmtDate() As Integer
                Get
                        StmtDate = CInt(GetPropertyValue("StmtDate"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("StmtDate", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=92, StringSize:=32)> Public Property TaskID() As String
                Get
                        TaskID = CStr(GetPropertyValue("TaskID"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("TaskID", Value)
                End Set
        End Property
        ''' <summary>
        ''' TaxCntr forwards its Short index unchanged to both base calls, in the same way as the
        ''' two Cury tax arrays, and converts each slot with CShort.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=93)> Public Property TaxCntr(ByVal index0 As Short) As Short
                Get
                        TaxCntr = CShort(GetPropertyValue("TaxCntr", index0))
                End Get
                Set(ByVal Value As Short)
                        SetPropertyValue("TaxCntr", Value, index0)
                End Set
        End Property
        ''' <summary>
        ''' TaxId returns one String per index through CStr. The setter passes the value first and
        ''' the index second, like the other indexed setters.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=94)> Public Property TaxId(ByVal index0 As Short) As String
                Get
                        TaxId = CStr(GetPropertyValue("TaxId", index0))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("TaxId", Value, index0)
                End Set
        End Property
        ''' <summary>
        ''' TaxTot and CuryTaxTot have different keys. Slot 1 of one has no connection in this class
        ''' to slot 1 of the other.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=95)> Public Property TaxTot(ByVal index0 As Short) As Double
                Get
                        TaxTot = CDbl(GetPropertyValue("TaxTot", index0))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("TaxTot", Value, index0)
                End Set
        End Property
        ''' <summary>
        ''' A 2-character field whose key keeps the _Renamed suffix, exactly like the property name.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=96, StringSize:=2)> Public Property Terms_Renamed() As String
                Get
                        Terms_Renamed = CStr(GetPropertyValue("Terms_Renamed"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("Terms_Renamed", Value)
                End Set
        End Property
        ''' <summary>
        ''' TxblTot is the non-Cury partner of CuryTxblTot in name only. The two are read and
        ''' written through separate keys.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=97)> Public Property TxblTot(ByVal index0 As Short) As Double
                Get
                        TxblTot = CDbl(GetPropertyValue("TxblTot", index0))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("TxblTot", Value, index0)
                End Set
        End Property
        ''' <summary>
        ''' User1 to User8, at indexes 98 to 105, come in pairs: two 30-character strings, two
        ''' Doubles, two 10-character strings, then two Integers.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=98, StringSize:=30)> Public Property User1() As String
                Get
                        User1 = CStr(GetPropertyValue("User1"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("User1", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=99, StringSize:=30)> Public Property User2() As String
                Get
                        User2 = CStr(GetPropertyValue("User2"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("User2", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=100)> Public Property User3() As Double
                Get
                        User3 = CDbl(GetPropertyValue("User3"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("User3", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=101)> Public Property User4() As Double
                Get
                        User4 = CDbl(GetPropertyValue("User4"))
                End Get
                Set(ByVal Value As Double)
                        SetPropertyValue("User4", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=102, StringSize:=10)> Public Property User5() As String
                Get
                        User5 = CStr(GetPropertyValue("User5"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("User5", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=103, StringSize:=10)> Public Property User6() As String
                Get
                        User6 = CStr(GetPropertyValue("User6"))
                End Get
                Set(ByVal Value As String)
                        SetPropertyValue("User6", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=104)> Public Property User7() As Integer
                Get
                        User7 = CInt(GetPropertyValue("User7"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("User7", Value)
                End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=105)> Public Property User8() As Integer
                Get
                        User8 = CInt(GetPropertyValue("User8"))
                End Get
                Set(ByVal Value As Integer)
                        SetPropertyValue("User8", Value)
                End Set
        End Property
        ''' <summary>
        ''' WSID is the last bound property, at index 106. A property appended after it would take
        ''' 107 and keep the numbering in declaration order.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=106)> Public Property WSID() As Integer
                Get
                        WSID = CInt(GetPropertyValue("WSID"))
                End Get
                Set(ByVal Value As Integer)
                        ' Like every setter here, it does no validation before the base call.
                        ' Range or format checks must come from the caller.
                        SetPropertyValue("WSID", Value)
                End Set
        End Property
      End Class
End Module
