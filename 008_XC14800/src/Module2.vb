' Defines XACTION, a SolomonDataObject record of 21 fields, and two module-level instances of it
' that the rest of the assembly shares. No property stores anything itself. Each getter asks the
' base class for the value held under a string key equal to the property name, then converts it
' with CStr, CInt or CDbl. Each setter hands the value back under that same key.
' DataBindingAttribute numbers the fields 0 to 20 and gives every string field a width.
Option Strict Off
Option Explicit On

Imports System
Imports Solomon.Kernel

''' <summary>
''' Friend limits the module and its public members to this assembly, and code there can use them
''' without the module name as a prefix.
''' </summary>
Friend Module Module2

    ''' <summary>
    ''' Created once along with the module and kept for the rest of the run, so values written here
    ''' stay until something overwrites them.
    ''' </summary>
    Public bxaction As New XACTION
    ''' <summary>
    ''' A second XACTION object, separate from bxaction because each New builds a distinct object;
    ''' writing to one does not change the other.
    ''' </summary>
    Public nxaction As New XACTION

    ''' <summary>
    ''' Adds only typed accessors. The values themselves are held by the SolomonDataObject base and
    ''' are reached by name through GetPropertyValue and SetPropertyValue.
    ''' </summary>
    Public Class XACTION
        Inherits SolomonDataObject


        '/// <summary>
        '/// Action Description
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=0, StringSize:=60)> _
        Public Property actiondesc() As String
            Get
                ' The key "actiondesc" must match the key in the setter below; otherwise a value
                ' set through this property would not come back through it.
                Return CStr(Me.GetPropertyValue("actiondesc"))
            End Get
            Set(ByVal Value As String)
                ' The setter passes Value on unchanged and does no length check here; the width of
                ' 60 appears only on the attribute.
                Me.SetPropertyValue("actiondesc", Value)
            End Set
        End Property


        '/// <summary>
        '/// Action ID
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=1, StringSize:=10)> _
        Public Property actionid() As String
            Get
                Return CStr(Me.GetPropertyValue("actionid"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("actionid", Value)
            End Set
        End Property


        '/// <summary>
        '/// Action Status
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=2, StringSize:=1)> _
        Public Property actionstatus() As String
            Get
                ' actionstatus is declared one character wide, the narrowest string in the class;
                ' actiontype is two.
                Return CStr(Me.GetPropertyValue("actionstatus"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("actionstatus", Value)
            End Set
        End Property


        '/// <summary>
        '/// Action Type
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=3, StringSize:=2)> _
        Public Property actiontype() As String
            Get
                Return CStr(Me.GetPropertyValue("actiontype"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("actiontype", Value)
            End Set
        End Property


        '/// <summary>
        '/// Create Date/Time
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=4)> _
        Public Property crtd_datetime() As Integer
            Get
                ' Integer fields carry no StringSize. CInt raises OverflowException if the stored
                ' value lies outside the Integer range.
                Return CInt(Me.GetPropertyValue("crtd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                ' Under Option Strict Off a caller may assign a Double here. Visual Basic narrows
                ' it by rounding to even before the setter runs, so 2.5 is stored as 2 and 3.5 as
                ' 4.
                Me.SetPropertyValue("crtd_datetime", Value)
            End Set
        End Property


        '/// <summary>
        '/// Created in Program
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=5, StringSize:=8)> _
        Public Property crtd_prog() As String
            Get
                Return CStr(Me.GetPropertyValue("crtd_prog"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("crtd_prog", Value)
            End Set
        End Property


        '/// <summary>
        '/// Created by User
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=6, StringSize:=10)> _
        Public Property crtd_user() As String
            Get
                Return CStr(Me.GetPropertyValue("crtd_user"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("crtd_user", Value)
            End Set
        End Property


        '/// <summary>
        '/// Next contact (number of days)
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=7)> _
        Public Property nextcotactnumdays() As Integer
            Get
                ' The key keeps the property name's exact spelling, nextcotactnumdays, in both
                ' getter and setter, so renaming the property alone would not change the key.
                Return CInt(Me.GetPropertyValue("nextcotactnumdays"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("nextcotactnumdays", Value)
            End Set
        End Property


        '/// <summary>
        '/// lupd_datetime
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=8)> _
        Public Property lupd_datetime() As Integer
            Get
                ' lupd_datetime pairs with crtd_datetime. Both are Integers read through CInt, and
                ' their program and user fields share the widths 8 and 10.
                Return CInt(Me.GetPropertyValue("lupd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("lupd_datetime", Value)
            End Set
        End Property


        '/// <summary>
        '/// Last Updated in Program
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=9, StringSize:=8)> _
        Public Property lupd_prog() As String
            Get
                Return CStr(Me.GetPropertyValue("lupd_prog"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("lupd_prog", Value)
            End Set
        End Property


        '/// <summary>
        '/// Modified by User
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=10, StringSize:=10)> _
        Public Property lupd_user() As String
            Get
                Return CStr(Me.GetPropertyValue("lupd_user"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("lupd_user", Value)
            End Set
        End Property


        '/// <summary>
        '/// user1
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=11, StringSize:=30)> _
        Public Property user1() As String
            Get
                ' user1 to user4 are 30-character strings, user5 and user6 are Doubles, user7 and
                ' user8 are 10-character strings, and user9 and user10 are Integers.
                Return CStr(Me.GetPropertyValue("user1"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("user1", Value)
            End Set
        End Property


        '/// <summary>
        '/// user10
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=12)> _
        Public Property user10() As Integer
            Get
                ' Index 12 puts user10 between user1 and user2, because the indexes follow the
                ' text order of the names and "user10" sorts before "user2".
                Return CInt(Me.GetPropertyValue("user10"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("user10", Value)
            End Set
        End Property


        '/// <summary>
        '/// user2
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=13, StringSize:=30)> _
        Public Property user2() As String
            Get
                Return CStr(Me.GetPropertyValue("user2"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("user2", Value)
            End Set
        End Property


        '/// <summary>
        '/// user3
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=14, StringSize:=30)> _
        Public Property user3() As String
            Get
                Return CStr(Me.GetPropertyValue("user3"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("user3", Value)
            End Set
        End Property


        '/// <summary>
        '/// user4
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=15, StringSize:=30)> _
        Public Property user4() As String
            Get
                Return CStr(Me.GetPropertyValue("user4"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("user4", Value)
            End Set
        End Property


        '/// <summary>
        '/// user5
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=16)> _
        Public Property user5() As Double
            Get
                ' CDbl returns the stored number as a Double. An Integer assigned to this property
                ' widens without loss, so 5 is stored as 5.0.
                Return CDbl(Me.GetPropertyValue("user5"))
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("user5", Value)
            End Set
        End Property


        '/// <summary>
        '/// user6
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=17)> _
        Public Property user6() As Double
            Get
                Return CDbl(Me.GetPropertyValue("user6"))
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("user6", Value)
            End Set
        End Property


        '/// <summary>
        '/// user7
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=18, StringSize:=10)> _
        Public Property user7() As String
            Get
                Return CStr(Me.GetPropertyValue("user7"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("user7", Value)
            End Set
        End Property


        '/// <summary>
        '/// user8
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=19, StringSize:=10)> _
        Public Property user8() As String
            Get
                Return CStr(Me.GetPropertyValue("user8"))
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("user8", Value)
            End Set
        End Property


        '/// <summary>
        '/// user9
        '/// </summary>
        <DataBindingAttribute(PropertyIndex:=20)> _
        Public Property user9() As Integer
            Get
                ' user9, at index 20, is the last field, so the indexes run from 0 to 20 with no
                ' gaps across the 21 properties.
                Return CInt(Me.GetPropertyValue("user9"))
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("user9", Value)
            End Set
        End Property


    End Class

End Module
