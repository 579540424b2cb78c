''' <summary>
''' Holds one billable item, built either from a recordset row or from an id alone, and writes
''' itself back to the Items table. Null columns are replaced by defaults as the row is read. Sales
''' tax falls back to the registry SalesTax setting when the item has no rate of its own. Save
''' replaces the row by deleting and reinserting it, and IsInUse reports whether any appointment or
''' purchase refers to the item.
''' </summary>
Public Class CItem
    Public ItemId As Long
    Public Name As String
    Public CalendarColor As System.Drawing.Color
    Public ItemCode As String
    Public AttendanceCode As String
    Public SalesTax As Double
    Public SalesTaxType As String
    Public NotTaxable As Boolean
    Public Duration As Long
    Public MinSize As Short
    Public MaxSize As Short
    Public CancelFee As Double
    Public VisibleFlag As Boolean
    Public Overrides Function ToString() As String
        Return Name
    End Function
    Public Function IsClass() As Boolean
        ' Only the ItemCode C counts as a class; any other code gives False.
        If ItemCode = "C" Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub New(ByVal Id As Long)
        ItemId = Id

    End Sub
    Public Sub GetItemFromDB()

    End Sub
    Public Function GetSinglePrice() As Double
        Dim Rs As New CADORecordset
        Dim Sql As String
        ' Reads the price for a quantity of 1; the price table can also hold rows for other
        ' quantities.
        Sql = "Select Price from ItemPrices where Quantity =1 and ItemId = " & ItemId
        Rs.Open(Sql, DB)
        GetSinglePrice = Rs.Fields(0).Value
        Rs.Close()
    End Function
    Public Sub New(ByRef Ds As CADORecordset)
        'get from DB
        Name = Ds.Fields("Name").Value
        ItemId = Ds.Fields("ItemId").Value
        ' Colors are stored as signed ARGB integers, matching the ToArgb value written by Save.
        CalendarColor = System.Drawing.Color.FromArgb(CType(Ds.Fields("CalendarColor").Value, Integer))
        ItemCode = Ds.Fields("ItemCode").value
        AttendanceCode = IIf(IsDBNull(Ds.Fields("AttendanceCode").value), "", Ds.Fields("AttendanceCode").value)
        If IsDBNull(Ds.Fields("SalesTax").value) Then
            ' A null tax column means the item follows the default rate in the registry, which
            ' reads as 0 when it is unset.
            SalesTax = GetReg("SalesTax", "0")
        Else
            SalesTax = Ds.Fields("SalesTax").value
        End If
        Duration = IIf(IsDBNull(Ds.Fields("Duration").value), 0, Ds.Fields("Duration").value)
        MinSize = IIf(IsDBNull(Ds.Fields("MinSize").value), 0, Ds.Fields("MinSize").value)
        MaxSize = IIf(IsDBNull(Ds.Fields("MaxSize").value), 0, Ds.Fields("MaxSize").value)
        CancelFee = IIf(IsDBNull(Ds.Fields("CancelFee").value), 0, Ds.Fields("CancelFee").value)
        ' A missing tax type defaults to D; only N marks the item as not taxable.
        SalesTaxType = IIf(IsDBNull(Ds.Fields("SalesTaxType").value), "D", Ds.Fields("SalesTaxType").value)
        If SalesTaxType = "N" Then
            NotTaxable = True
        Else
            NotTaxable = False
        End If
        VisibleFlag = Ds.Fields("VisibleFlag").value

    End Sub

    Public Sub Save()
        'save this to the DB
        Dim Rs As New CADORecordset
        ' Saving is a delete followed by an insert, so it works the same for new and existing ids.
        ' The two statements run as separate commands.
        DC.Execute("Delete From Items where ItemId = " & ItemId)
        Dim Sql As String
        Sql = "Insert into Items (ItemId, Name, CancelFee, CalendarColor, ItemCode, AttendanceCode, "
        Sql &= "SalesTax, Duration, MaxSize, MinSize, SalesTaxType, VisibleFlag) Values ("
        Sql &= ItemId & ", '" & Replace(Name, "'", "''") & "', " & CancelFee & ", "
        Sql &= CalendarColor.ToArgb & ", '" & ItemCode & "', '" & Replace(AttendanceCode, "'", "''") & "', "
        ' The tax column gets 0 when the item is not taxable, and null when the rate is 0 so the
        ' item keeps following the registry default. Otherwise it gets the rate itself. For
        ' example, NotTaxable False with SalesTax 0 stores null.
        Sql += IIf(NotTaxable, "0", IIf(SalesTax = 0, "null", CType(SalesTax, String))) & ", "
        Sql &= Duration & ", " & CStr(MaxSize) & ", " & CStr(MinSize) & ",'"
        Sql += SalesTaxType & "', " & IIf(VisibleFlag, "True", "False") & ")"

        DC.Execute(Sql)
        ' After null is stored, the in-memory rate is reset to the registry default, which is what
        ' the constructor would read back.
        If Not NotTaxable And SalesTax = 0 Then SalesTax = GetReg("SalesTax", "0")
    End Sub
    Public Function IsInUse() As Boolean
        'make sure this item is in use
        Dim Rs As New CADORecordset
        Dim sql As String
        sql = "Select ItemId from AppointmentData where ItemId = " & ItemId.ToString
        Rs.Open(sql, DB)
        ' One appointment row is enough to mark the item as in use; purchases are checked only
        ' when no appointment refers to it.
        If Not Rs.EOF Then
            Return True
        Else
            Rs.Close()
            sql = "Select ItemId from Purchases where ItemId = " & ItemId.ToString
            Rs.Open(sql, DB)
            If Not Rs.EOF Then
                Return True
            Else
                Rs.Close()
                Return False
            End If
        End If

    End Function
End Class
