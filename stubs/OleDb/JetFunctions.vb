' Stands in for the Jet expression functions the programs' SQL calls (CStr, Str, CInt, Int, CDate,
' DateValue, DatePart, Format, First, Now, Left), as SQLite functions; JetSql renames the calls.
' Dates travel as ISO text, as they are stored.
Option Strict On
Imports Microsoft.VisualBasic
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module JetFunctions

        Private Registered As Boolean

        Friend Sub Register()
            If Registered Then Return
            Registered = True
            For Each t In {GetType(JetCStr), GetType(JetStr), GetType(JetCInt), GetType(JetInt), GetType(JetCDate), GetType(JetDateValue),
                           GetType(JetDatePart), GetType(JetFormat), GetType(JetFirst), GetType(JetNow), GetType(JetLeft)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        ' A date argument as DateTime; other values as they come.
        Friend Function Arg(ByVal v As Object) As Object
            Dim d As DateTime
            If TypeOf v Is String AndAlso JetSql.ParseDate(CStr(v), d) Then Return d
            Return v
        End Function

        Friend Function Iso(ByVal v As Object) As Object
            If TypeOf v Is DBNull Then Return v
            v = Arg(v)
            If TypeOf v Is DateTime Then Return JetSql.IsoDate(CDate(v))
            Return JetSql.IsoDate(DateTime.FromOADate(Convert.ToDouble(v)))
        End Function

    End Module

    ' A function whose argument is Null (or fails to convert, where Jet stops the query) gives Null.
    Friend MustInherit Class JetScalar
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args.Any(Function(a) TypeOf a Is DBNull) Then Return DBNull.Value
            Try
                Return Calc(args)
            Catch e As Exception
                Return DBNull.Value
            End Try
        End Function

        Protected MustOverride Function Calc(ByVal a() As Object) As Object
    End Class

    <SqliteFunction(Name:="jet_cstr", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCStr
        Inherits JetScalar
        ''' <summary>
        ''' A date arrives as ISO text and comes back unchanged, unlike Jet, whose CStr renders a
        ''' date in the system's regional date format.
        ''' </summary>
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Return CStr(a(0))
        End Function
    End Class

    <SqliteFunction(Name:="jet_str", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetStr
        Inherits JetScalar
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Return Str(a(0))
        End Function
    End Class

    <SqliteFunction(Name:="jet_cint", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCInt
        Inherits JetScalar
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Return CShort(a(0))
        End Function
    End Class

    <SqliteFunction(Name:="jet_int", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetInt
        Inherits JetScalar
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Dim v = Arg(a(0))
            If TypeOf v Is DateTime Then Return JetSql.IsoDate(CDate(v).Date)
            Return Math.Floor(Convert.ToDouble(v))
        End Function
    End Class

    <SqliteFunction(Name:="jet_cdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCDate
        Inherits JetScalar
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Return Iso(a(0))
        End Function
    End Class

    <SqliteFunction(Name:="jet_datevalue", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetDateValue
        Inherits JetScalar
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Return JetSql.IsoDate(CDate(Arg(a(0))).Date)
        End Function
    End Class

    <SqliteFunction(Name:="jet_datepart", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetDatePart
        Inherits JetScalar
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Return DatePart(CStr(a(0)), Arg(a(1)))
        End Function
    End Class

    <SqliteFunction(Name:="jet_format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat
        Inherits JetScalar
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Return Format(Arg(a(0)), CStr(a(1)))
        End Function
    End Class

    <SqliteFunction(Name:="jet_left", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetLeft
        Inherits JetScalar
        Protected Overrides Function Calc(ByVal a() As Object) As Object
            Return Left(CStr(a(0)), CInt(a(1)))
        End Function
    End Class

    <SqliteFunction(Name:="jet_now", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class JetNow
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetSql.IsoDate(DateTime.Now)
        End Function
    End Class

    ' First(): the value of the first row of the group.
    <SqliteFunction(Name:="jet_first", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class JetFirst
        Inherits SqliteFunction
        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub
        Public Overrides Function Final(ByVal contextData As Object) As Object
            Return If(contextData, DBNull.Value)
        End Function
    End Class

End Namespace
