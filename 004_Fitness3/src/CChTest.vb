' Builds one client's test result from database rows, turns the raw value into a norm percentile
' band, and exposes a chosen set of its properties to data binding. The constructor does all the
' work in order. It looks up the test's description, direction and unit list, picks a unit and its
' conversion factor, and scales the value. It then walks the norm rows that match the age and
' gender to set Norm, Norm50 and the HasNorm flags. GetProperties later reads HasNorm to decide
' whether the norm column is offered, and CompareTo orders results by creation date.
Imports System.ComponentModel

Public Class CChTest
    Implements IComparable
    Implements ICustomTypeDescriptor
    Dim ClientId As Long
    Public TestId As Long
    Public TestCode As String
    Public CreateDate As Date
    Public HasNorm As Boolean
    Public Has1Norm As Boolean
    Public SubList As Short
    ''' <summary>
    ''' Other flag of the first row of the unit sublist, with a null read as 0; it stays 0 when the
    ''' test has no sublist.
    ''' </summary>
    Public Other As Short = 0
    Dim Value As Double, Value2 As Double, Goal As Double, Goal2 As Double
    Dim TestUnitsCode As Short
    Dim Gender As String, Age As Short
    ''' <summary>
    ''' Percentile band reached by the converted value; 0 means no band has been found yet, and the
    ''' norm walk relies on that.
    ''' </summary>
    Dim Norm As Short = 0
    ''' <summary>
    ''' Threshold on the row whose Percent is 50, or 0 when no such row exists.
    ''' </summary>
    Dim Norm50 As Double = 0.0
    Dim Description As String
    Public UnitsDescription As String
    Dim TestDirectionUp As Boolean, Conversion As Double, CValue As Double, UnitId As Short
    Public ReadOnly Property TestNorm() As Short
        Get
            TestNorm = Norm
        End Get
    End Property
    Public ReadOnly Property TestNorm50() As Double
        Get
            TestNorm50 = Norm50
        End Get
    End Property
    Public ReadOnly Property TestDate() As String
        Get
            ' Date part only, shown in the current culture's short date format.
            TestDate = Format(CreateDate.Date, "short date")
        End Get

    End Property
    Public ReadOnly Property TestName() As String
        Get
            TestName = Description
        End Get
    End Property
    Public ReadOnly Property TestGoal() As Double
        Get
            TestGoal = Goal
        End Get
    End Property
    Public ReadOnly Property TestValue() As Double
        Get
            TestValue = Value
        End Get
    End Property
    Public Sub New( _
      ByVal CId As Long, _
      ByVal TId As Long, _
      ByVal TCode As String, _
      ByVal DateVal As Date, _
      ByVal V As Double, _
      ByVal V2 As Double, _
      ByVal G As Double, _
      ByVal G2 As Double, _
      ByVal TUnitsCode As Short, _
      ByVal A As Long, _
      ByVal Gend As String)
        Dim AdoC As New CADORecordset, St As String
        ClientId = CId
        TestId = TId
        TestCode = TCode
        CreateDate = DateVal
        Value = V
        Value2 = V2
        Goal = G
        Goal2 = G2
        TestUnitsCode = TUnitsCode
        Age = A
        Gender = Gend
        ' Reads the test's name, whether a higher value is better, its unit and its sublist;
        ' apostrophes in TestCode are doubled so the code stays inside its SQL quotes.
        St = "Select Tests.Description, TestDirectionUp, UnitId, SubList, ListCode.Description from Tests, ListCode "
        St = St & "where ListCode = 2 and Code = UnitId and TestId = " & TestId.ToString & " and TestCode = '"
        St = St & Replace(TestCode, "'", "''") & "' "
        AdoC.Open(St, Module1.DB)
        ' With no matching test row these fields keep their defaults, so SubList is 0 and the Else
        ' branch below is taken.
        If Not AdoC.EOF Then
            Description = AdoC.Fields("Tests.Description").value
            TestDirectionUp = AdoC.Fields("TestDirectionUp").value
            SubList = AdoC.Fields("SubList").value
            UnitId = AdoC.Fields("UnitId").value
        End If
        AdoC.Close()
        ' A positive SubList names a list of selectable units, each with its own conversion
        ' factor.
        If SubList > 0 Then
            St = "Select ListCode, Code, Description, ListOrder, Default, Other, Conversion from ListCode where ListCode = " & SubList.ToString
            St = St & " order by ListOrder "
            AdoC.Open(St, Module1.DB)
            If Not AdoC.EOF Then
                Other = IIf(IsDBNull(AdoC.Fields("Other").value), 0, AdoC.Fields("Other").value)
            End If
            ' Stops on the row whose Code equals TestUnitsCode or, when TestUnitsCode is -1, on
            ' the row marked Default.
            Do Until (TestUnitsCode = -1 And AdoC.Fields("Default").value) OrElse AdoC.Fields("Code").value = TestUnitsCode
                AdoC.MoveNext()
                If AdoC.EOF Then Exit Do
            Loop
            ' If no row matched, the first unit in ListOrder is used instead.
            If AdoC.EOF Then AdoC.MoveFirst()
            If Not AdoC.EOF Then
                UnitsDescription = AdoC.Fields("Description").value
                Conversion = AdoC.Fields("Conversion").value
            End If
        Else
            St = "Select Description from ListCode where ListCode = 2 and Code = " & UnitId.ToString
            AdoC.Open(St, Module1.DB)
            If Not AdoC.EOF Then UnitsDescription = AdoC.Fields(0).Value
            Conversion = 1.0
            AdoC.Close()
        End If
        ' A zero conversion is treated as 1; for example, Value 10 with Conversion 2.2 gives
        ' CValue 22.
        CValue = Value * IIf(Conversion = 0.0, 1, Conversion)
        AdoC.Close()
        ' Only Gender "M" reads the male column, and any other value reads FemaleValue; column 0
        ' is the threshold. Rows are sorted by Percent so the walk below goes from the lowest band
        ' upward.
        St = "Select " & IIf(Gender = "M", "MaleValue", "FemaleValue") & ", Percent from TestNorms where "
        St = St & "TestId = " & TestId.ToString & " and TestCode = '" & Replace(TestCode, "'", "''") & "' "
        St = St & "and StartAge <= " & Age.ToString & " and EndAge >= " & Age.ToString
        St = St & " order by Percent "
        AdoC.Open(St, Module1.DB)
        HasNorm = Not AdoC.EOF
        Has1Norm = (AdoC.RecordCount = 1)
        ' Without norm rows, Norm and Norm50 stay 0.
        If AdoC.EOF Then AdoC.Close() : Exit Sub
        While Not AdoC.EOF
            If AdoC.Fields("Percent").value = 50 Then Norm50 = AdoC.Fields(0).Value
            ' When higher is better, the band comes from the first row whose threshold reaches
            ' CValue, stepping back to the lower band when CValue falls short of it. With rows
            ' 10:20, 50:30, 90:40, CValue 30 gives 50 and CValue 25 gives 10. CValue 15 steps back
            ' past the first row, so the BOF check moves forward again and it also gives 10.
            If Norm = 0 And TestDirectionUp And CValue <= AdoC.Fields(0).Value Then
                If CValue < AdoC.Fields(0).Value Then AdoC.MovePrevious()
                If AdoC.BOF Then AdoC.MoveNext()
                Norm = AdoC.Fields("Percent").value
            ElseIf Norm = 0 And Not TestDirectionUp And CValue >= AdoC.Fields(0).Value Then
                If CValue > AdoC.Fields(0).Value Then AdoC.MovePrevious()
                If AdoC.BOF Then AdoC.MoveNext()
                Norm = AdoC.Fields("Percent").value
            End If
            ' After a MovePrevious this returns to the row just checked, so the walk still visits
            ' every row and Norm50 is still found.
            AdoC.MoveNext()
        End While
        ' At EOF there is no current row, so this steps back onto the last row, which has the
        ' highest percent.
        AdoC.MovePrevious()
        ' A value beyond every threshold gets band 90; with the rows above, CValue 45 on a
        ' higher-is-better test gives 90.
        If Norm = 0 And TestDirectionUp And CValue > AdoC.Fields(0).Value Then
            Norm = 90
        ElseIf Norm = 0 And Not TestDirectionUp And CValue < AdoC.Fields(0).Value Then
            Norm = 90
        End If
        AdoC.Close()
    End Sub

    Function CompareTo(ByVal obj As Object) As Integer _
        Implements IComparable.CompareTo
        ' obj is late-bound, so it must expose CreateDate; sorting with this gives ascending
        ' creation date.
        Return Date.Compare(Me.CreateDate, obj.CreateDate)
    End Function
    Function GetAttributes() As System.ComponentModel.AttributeCollection _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetAttributes

        ' This member and the others below that return Nothing supply no descriptor data, so only
        ' the property list and the property owner come from this class.
        Return Nothing

    End Function
    Function GetClassName() As String _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetClassName

        Return Nothing

    End Function
    Function GetComponentName() As String _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetComponentName

        Return Nothing

    End Function
    Function GetConverter() As System.ComponentModel.TypeConverter _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetConverter

        Return Nothing

    End Function
    Function GetDefaultEvent() As System.ComponentModel.EventDescriptor _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetDefaultEvent

        Return Nothing

    End Function
    Function GetDefaultProperty() As System.ComponentModel.PropertyDescriptor _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetDefaultProperty

        Return Nothing

    End Function
    Function GetEditor(ByVal editorBaseType As System.Type) As Object _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetEditor

        Return Nothing

    End Function
    Function GetEvents() As System.ComponentModel.EventDescriptorCollection _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetEvents

        Return Nothing

    End Function
    Function GetEvents(ByVal attributes() As System.Attribute) As System.ComponentModel.EventDescriptorCollection _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetEvents

        Return Nothing

    End Function
    Function GetProperties() As System.ComponentModel.PropertyDescriptorCollection _
        Implements System.ComponentModel.ICustomTypeDescriptor.GetProperties

        ' Passing True reads the reflected properties without coming back through this descriptor.
        ' Only the listed properties are exposed, in this order, and TestNorm50 is included only
        ' when norm rows were found.
        Dim pdc As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Me, True)
        If HasNorm Then
            Dim pds() As System.ComponentModel.PropertyDescriptor = {pdc("TestValue"), pdc("TestGoal"), pdc("TestNorm50"), pdc("TestDate")}
            Return New PropertyDescriptorCollection(pds)
        Else
            Dim pds() As System.ComponentModel.PropertyDescriptor = {pdc("TestValue"), pdc("TestGoal"), pdc("TestDate")}
            Return New PropertyDescriptorCollection(pds)
        End If

    End Function
    Function GetProperties( _
      ByVal attributes() As Attribute) _
      As System.ComponentModel.PropertyDescriptorCollection _
      Implements System.ComponentModel.ICustomTypeDescriptor.GetProperties

        ' Picks the same properties as the parameterless overload; the attributes argument is not
        ' used.
        Dim pdc As PropertyDescriptorCollection = TypeDescriptor.GetProperties(Me, False)
        If HasNorm Then
            Dim pds() As System.ComponentModel.PropertyDescriptor = {pdc("TestValue"), pdc("TestGoal"), pdc("TestNorm50"), pdc("TestDate")}
            Return New PropertyDescriptorCollection(pds)
        Else
            Dim pds() As System.ComponentModel.PropertyDescriptor = {pdc("TestValue"), pdc("TestGoal"), pdc("TestDate")}
            Return New PropertyDescriptorCollection(pds)
        End If

    End Function
    Function GetPropertyOwner( _
      ByVal pd As System.ComponentModel.PropertyDescriptor) As Object _
      Implements System.ComponentModel.ICustomTypeDescriptor.GetPropertyOwner

        ' Each exposed property is read from this instance.
        Return Me

    End Function
End Class
