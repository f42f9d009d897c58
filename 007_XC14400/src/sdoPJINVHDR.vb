''' <summary>
''' Defines a typed record on top of Solomon.Kernel.SolomonDataObject, and the module holds two
''' shared instances of it that any code in the program can reach. Every property uses the same
''' path. The getter fetches a value from the base object under a literal string key and converts it
''' with a VB conversion function. The setter passes the value back under the same key. The class
''' declares no fields of its own, so all of its state lives in the base object. A DataBinding
''' attribute gives each property a PropertyIndex, numbered 0 through 68 in order with no gaps.
''' String properties also get a StringSize.
''' </summary>
Module sdoPJINVHDR
    ''' <summary>
    ''' This instance is created with New when the module's fields are first initialized, so it is
    ''' not Nothing until some code assigns Nothing to it. As a Public module field it is a single
    ''' shared object for the whole program. No locking surrounds its reads or writes.
    ''' </summary>
    Public bPJINVHDR As New PJINVHDR
    ''' <summary>
    ''' This is a second, separate instance of the same class. Writes through one do not show in the
    ''' other until code assigns one field to the other. After such an assignment both names refer
    ''' to the same object, and the other instance is no longer reachable through either field.
    ''' </summary>
    Public nPJINVHDR As New PJINVHDR

    ''' <summary>
    ''' All storage comes from SolomonDataObject, and the properties below only pass values through.
    ''' A new field therefore needs three things to agree: a key string that matches in getter and
    ''' setter, an attribute index, and a conversion function that fits the declared type.
    ''' </summary>
    Public Class PJINVHDR
        Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' PropertyIndex runs from 0 here up to 68 on WSID, with no gaps or repeats. Inserting a
        ''' property in the middle shifts every later index by one to keep that sequence.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=10)> _
        Public Property approver_id() As String
            Get
                ' CStr passes a stored Nothing through as Nothing, not as an empty string. Callers
                ' that call string methods on the result must check for Nothing first.
                Return CStr(GetPropertyValue("approver_id"))
            End Get
            Set(ByVal value As String)
                ' The key must be spelled exactly as in the getter, casing included. If the two
                ' differ, the setter writes one entry and the getter reads another, so a value
                ' that was set never comes back.
                SetPropertyValue("approver_id", value)
            End Set
        End Property

        ''' <summary>
        ''' StringSize is 4 here, against 10 on approver_id. The size is set per field and is not a
        ''' shared default.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=4)> _
        Public Property ar_post_code() As String
            Get
                Return CStr(GetPropertyValue("ar_post_code"))
            End Get
            Set(ByVal value As String)
                ' This setter does not trim the value or check it against StringSize. A
                ' six-character value reaches SetPropertyValue unchanged, so any length limit is
                ' applied, if at all, outside this class.
                SetPropertyValue("ar_post_code", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> _
        Public Property ASID() As Integer
            Get
                ' CInt returns 0 for a stored Nothing, so an unset field reads the same as a real
                ' zero. If the stored object were a Double, CInt would round half to even, so 2.5
                ' gives 2 and 3.5 gives 4. A value outside the Int32 range throws
                ' OverflowException.
                Return CInt(GetPropertyValue("ASID"))
            End Get
            Set(ByVal value As Integer)
                ' The Integer argument is boxed into an Object when it is handed to
                ' SetPropertyValue. The getter's CInt then unboxes it.
                SetPropertyValue("ASID", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=4)> _
        Public Property BaseCuryId() As String
            Get
                Return CStr(GetPropertyValue("BaseCuryId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BaseCuryId", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=10)> _
        Public Property batch_id() As String
            Get
                Return CStr(GetPropertyValue("batch_id"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("batch_id", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=5)> _
        Public Property begin_date() As Integer
            Get
                ' This date is typed Integer, not Date, so callers convert in both directions
                ' themselves. Comparing two such values is a plain integer comparison.
                Return CInt(GetPropertyValue("begin_date"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("begin_date", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=10)> _
        Public Property CpnyId() As String
            Get
                Return CStr(GetPropertyValue("CpnyId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CpnyId", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=7)> _
        Public Property crtd_datetime() As Integer
            Get
                ' This value is an Integer too, like begin_date. Nothing in this class checks it
                ' or orders it against lupd_datetime.
                Return CInt(GetPropertyValue("crtd_datetime"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("crtd_datetime", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=8)> _
        Public Property crtd_prog() As String
            Get
                Return CStr(GetPropertyValue("crtd_prog"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("crtd_prog", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=10)> _
        Public Property crtd_user() As String
            Get
                ' The crtd_user and lupd_user pair, like the crtd_prog and lupd_prog pair, are
                ' ordinary read-write properties. No code here fills them automatically on create
                ' or update.
                Return CStr(GetPropertyValue("crtd_user"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("crtd_user", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=10)> _
        Public Property CuryEffDate() As Integer
            Get
                Return CInt(GetPropertyValue("CuryEffDate"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("CuryEffDate", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=11, StringSize:=4)> _
        Public Property CuryId() As String
            Get
                Return CStr(GetPropertyValue("CuryId"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CuryId", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=12, StringSize:=1)> _
        Public Property CuryMultDiv() As String
            Get
                ' StringSize is 1, but the setter accepts any string. This class does not enforce
                ' a single character.
                Return CStr(GetPropertyValue("CuryMultDiv"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CuryMultDiv", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=13)> _
        Public Property CuryRate() As Double
            Get
                ' CDbl turns a stored Nothing into 0, so an unset rate reads as 0.0. Dividing by
                ' it gives Infinity or NaN rather than an exception, because Double division does
                ' not throw.
                Return CDbl(GetPropertyValue("CuryRate"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("CuryRate", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=14, StringSize:=6)> _
        Public Property CuryRateType() As String
            Get
                Return CStr(GetPropertyValue("CuryRateType"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CuryRateType", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=15)> _
        Public Property Curygross_Amt() As Double
            Get
                ' This amount is stored and read separately from gross_amt. Nothing in this class
                ' derives one from the other or from CuryRate, so any agreement between them comes
                ' from the code that sets them.
                Return CDbl(GetPropertyValue("Curygross_Amt"))
            End Get
            Set(ByVal value As Double)
                ' Amounts are Double, so sums carry binary rounding error. For example, 0.1 + 0.2
                ' gives 0.30000000000000004, not 0.3, so equality tests on totals can fail.
                SetPropertyValue("Curygross_Amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=16)> _
        Public Property Curyother_Amt() As Double
            Get
                Return CDbl(GetPropertyValue("Curyother_Amt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("Curyother_Amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=17)> _
        Public Property Curypaid_Amt() As Double
            Get
                Return CDbl(GetPropertyValue("Curypaid_Amt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("Curypaid_Amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=18)> _
        Public Property Curyretention_Amt() As Double
            Get
                Return CDbl(GetPropertyValue("Curyretention_Amt"))
            End Get
            Set(ByVal value As Double)
                ' This amount follows the same pattern as Curygross_Amt. Its counterpart,
                ' Retention_amt, near the end, also has no link to it in this class.
                SetPropertyValue("Curyretention_Amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=19)> _
        Public Property Curytax_Amt() As Double
            Get
                Return CDbl(GetPropertyValue("Curytax_Amt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("Curytax_Amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=20, StringSize:=15)> _
        Public Property customer() As String
            Get
                ' StringSize is 15 here, the same as ShipperID. This setter passes longer values
                ' through untouched.
                Return CStr(GetPropertyValue("customer"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("customer", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=21, StringSize:=30)> _
        Public Property docdesc() As String
            Get
                Return CStr(GetPropertyValue("docdesc"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("docdesc", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=22, StringSize:=2)> _
        Public Property doctype() As String
            Get
                ' doctype has a size of 2. The class does not limit it to any set of allowed
                ' codes.
                Return CStr(GetPropertyValue("doctype"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("doctype", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=23, StringSize:=10)> _
        Public Property draft_num() As String
            Get
                Return CStr(GetPropertyValue("draft_num"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("draft_num", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=24)> _
        Public Property end_date() As Integer
            Get
                ' end_date is an Integer like begin_date. No code here checks that end_date is not
                ' earlier than begin_date.
                Return CInt(GetPropertyValue("end_date"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("end_date", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=25, StringSize:=6)> _
        Public Property end_period() As String
            Get
                ' end_period is a six-character string, not a number. If compared as strings, the
                ' comparison is character by character, not numeric.
                Return CStr(GetPropertyValue("end_period"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("end_period", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=26, StringSize:=6)> _
        Public Property fiscalno() As String
            Get
                Return CStr(GetPropertyValue("fiscalno"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("fiscalno", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=27)> _
        Public Property gross_amt() As Double
            Get
                ' This property has its own key apart from Curygross_Amt. Setting one leaves the
                ' other unchanged.
                Return CDbl(GetPropertyValue("gross_amt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("gross_amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=28, StringSize:=30)> _
        Public Property ih_id01() As String
            Get
                ' The ih_id fields mix String, Double, Integer and Int16 types. Each getter's
                ' conversion must keep matching its declared type when any of them is changed.
                Return CStr(GetPropertyValue("ih_id01"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id01", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=29, StringSize:=30)> _
        Public Property ih_id02() As String
            Get
                Return CStr(GetPropertyValue("ih_id02"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id02", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=30, StringSize:=16)> _
        Public Property ih_id03() As String
            Get
                Return CStr(GetPropertyValue("ih_id03"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id03", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=31, StringSize:=16)> _
        Public Property ih_id04() As String
            Get
                Return CStr(GetPropertyValue("ih_id04"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id04", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=32, StringSize:=4)> _
        Public Property ih_id05() As String
            Get
                Return CStr(GetPropertyValue("ih_id05"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id05", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=33)> _
        Public Property ih_id06() As Double
            Get
                ' For Double fields such as this one, CDbl of a stored Nothing reads as 0.0. A
                ' stored numeric string is parsed by CDbl.
                Return CDbl(GetPropertyValue("ih_id06"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("ih_id06", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=34)> _
        Public Property ih_id07() As Double
            Get
                Return CDbl(GetPropertyValue("ih_id07"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("ih_id07", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=35)> _
        Public Property ih_id08() As Integer
            Get
                ' An Integer field read with CInt, the same as ASID. Its unset value therefore
                ' also reads as 0.
                Return CInt(GetPropertyValue("ih_id08"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ih_id08", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=36)> _
        Public Property ih_id09() As Integer
            Get
                Return CInt(GetPropertyValue("ih_id09"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ih_id09", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=37)> _
        Public Property ih_id10() As Int16
            Get
                ' CShort narrows the stored value to Int16. A stored value of 40000 throws
                ' OverflowException. A fractional Double is rounded half to even first, so 1.5
                ' gives 2 and 2.5 gives 2.
                Return CShort(GetPropertyValue("ih_id10"))
            End Get
            Set(ByVal value As Int16)
                ' The Int16 setter type means a caller holding an Integer must narrow it first.
                ' With Option Strict Off, an argument above 32767 throws OverflowException at the
                ' call, before SetPropertyValue runs.
                SetPropertyValue("ih_id10", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=38, StringSize:=30)> _
        Public Property ih_id11() As String
            Get
                ' These String fields go back to StringSize 30, while ih_id13 and ih_id18 use 4.
                ' Each width is set separately per field.
                Return CStr(GetPropertyValue("ih_id11"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id11", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=39, StringSize:=30)> _
        Public Property ih_id12() As String
            Get
                Return CStr(GetPropertyValue("ih_id12"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id12", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=40, StringSize:=4)> _
        Public Property ih_id13() As String
            Get
                Return CStr(GetPropertyValue("ih_id13"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id13", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=41, StringSize:=20)> _
        Public Property ih_id14() As String
            Get
                Return CStr(GetPropertyValue("ih_id14"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id14", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=42, StringSize:=10)> _
        Public Property ih_id15() As String
            Get
                Return CStr(GetPropertyValue("ih_id15"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id15", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=43, StringSize:=10)> _
        Public Property ih_id16() As String
            Get
                Return CStr(GetPropertyValue("ih_id16"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id16", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=44, StringSize:=10)> _
        Public Property ih_id17() As String
            Get
                Return CStr(GetPropertyValue("ih_id17"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id17", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=45, StringSize:=4)> _
        Public Property ih_id18() As String
            Get
                Return CStr(GetPropertyValue("ih_id18"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ih_id18", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=46)> _
        Public Property ih_id19() As Double
            Get
                ' ih_id19 reads through CDbl, and ih_id20 below reads through CInt. Swapping their
                ' conversion calls would round or widen values without warning.
                Return CDbl(GetPropertyValue("ih_id19"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("ih_id19", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=47)> _
        Public Property ih_id20() As Integer
            Get
                Return CInt(GetPropertyValue("ih_id20"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ih_id20", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=48)> _
        Public Property invoice_date() As Integer
            Get
                ' invoice_date is an Integer date like begin_date, so it shares that field's
                ' conversion rules.
                Return CInt(GetPropertyValue("invoice_date"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("invoice_date", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=49, StringSize:=10)> _
        Public Property invoice_num() As String
            Get
                ' invoice_num is held as a ten-character string. Because it is a string,
                ' numeric-looking values sort and compare as text, so "10" comes before "9".
                Return CStr(GetPropertyValue("invoice_num"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("invoice_num", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=50, StringSize:=4)> _
        Public Property invoice_type() As String
            Get
                Return CStr(GetPropertyValue("invoice_type"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("invoice_type", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=51, StringSize:=4)> _
        Public Property inv_attach_cd() As String
            Get
                Return CStr(GetPropertyValue("inv_attach_cd"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("inv_attach_cd", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=52, StringSize:=4)> _
        Public Property inv_format_cd() As String
            Get
                Return CStr(GetPropertyValue("inv_format_cd"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("inv_format_cd", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=53, StringSize:=2)> _
        Public Property inv_status() As String
            Get
                ' inv_status has a size of 2. Any status codes are checked, if at all, outside
                ' this class.
                Return CStr(GetPropertyValue("inv_status"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("inv_status", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=54)> _
        Public Property last_bill_date() As Integer
            Get
                Return CInt(GetPropertyValue("last_bill_date"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("last_bill_date", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=55)> _
        Public Property lupd_datetime() As Integer
            Get
                ' lupd_datetime is an Integer like crtd_datetime. An update does not advance it
                ' unless the caller sets it.
                Return CInt(GetPropertyValue("lupd_datetime"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("lupd_datetime", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=56, StringSize:=8)> _
        Public Property lupd_prog() As String
            Get
                Return CStr(GetPropertyValue("lupd_prog"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("lupd_prog", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=57, StringSize:=10)> _
        Public Property lupd_user() As String
            Get
                Return CStr(GetPropertyValue("lupd_user"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("lupd_user", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=58)> _
        Public Property noteId() As Integer
            Get
                ' noteId reads as 0 when unset, because CInt converts Nothing to 0. That makes it
                ' indistinguishable from a stored 0.
                Return CInt(GetPropertyValue("noteId"))
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("noteId", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=59)> _
        Public Property other_amt() As Double
            Get
                Return CDbl(GetPropertyValue("other_amt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("other_amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=60)> _
        Public Property paid_amt() As Double
            Get
                ' paid_amt is not clamped against gross_amt. A value larger than the gross passes
                ' through the setter unchanged.
                Return CDbl(GetPropertyValue("paid_amt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("paid_amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=61, StringSize:=10)> _
        Public Property preparer_id() As String
            Get
                Return CStr(GetPropertyValue("preparer_id"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("preparer_id", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=62, StringSize:=16)> _
        Public Property project_billwith() As String
            Get
                Return CStr(GetPropertyValue("project_billwith"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("project_billwith", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=63)> _
        Public Property Retention_amt() As Double
            Get
                ' The key keeps the property name's casing. When renaming, keep the key and the
                ' property name identical, letter case included.
                Return CDbl(GetPropertyValue("Retention_amt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("Retention_amt", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=64, StringSize:=15)> _
        Public Property ShipperID() As String
            Get
                Return CStr(GetPropertyValue("ShipperID"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ShipperID", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=65, StringSize:=10)> _
        Public Property slsperid() As String
            Get
                Return CStr(GetPropertyValue("slsperid"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("slsperid", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=66, StringSize:=6)> _
        Public Property start_period() As String
            Get
                Return CStr(GetPropertyValue("start_period"))
            End Get
            Set(ByVal value As String)
                SetPropertyValue("start_period", value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=67)> _
        Public Property Tax_amt() As Double
            Get
                ' Tax_amt is stored apart from Curytax_Amt, and this class computes neither from
                ' the other.
                Return CDbl(GetPropertyValue("Tax_amt"))
            End Get
            Set(ByVal value As Double)
                SetPropertyValue("Tax_amt", value)
            End Set
        End Property

        ''' <summary>
        ''' WSID carries the highest index, 68. A property appended after it would take 69 to keep
        ''' the sequence unbroken.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=68)> _
        Public Property WSID() As Integer
            Get
                ' CInt converts Nothing to 0 here as well, so an unset WSID reads as 0.
                Return CInt(GetPropertyValue("WSID"))
            End Get
            Set(ByVal value As Integer)
                ' This is the last of the 69 setters. Like the others, it only forwards the value
                ' to the base object.
                SetPropertyValue("WSID", value)
            End Set
        End Property

    End Class

End Module
