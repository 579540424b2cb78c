' Holds one exercise prescription for a client, loaded from the database and turned into display
' text, pictures and a saved history row. Construction (or Vary) runs Init, which takes the latest
' History_Detail row for this exercise and client if one exists, and otherwise falls back to the
' Exercise_Text defaults and resolves their unit codes through the shared lookup recordsets
' DsWeight, DsRep, DsTimes and DsTime. The GR properties read and set these values, and their unit
' setters repeat the same code-to-description lookup. GetPerform and its helpers build sentences
' from phrases in DsPrint. Save writes the current values back as a History_Detail row, plus any
' pyramid rows, inside the caller's transaction.
Option Strict Off
Option Explicit On
Imports Leadtools.Codecs
Imports Leadtools
Imports System.Drawing.Drawing2D
Public Class CExercise
    ''' <summary>
    ''' ExerciseCounter and ExerciseCode together identify the exercise in every query below, and
    ''' each query filters on both.
    ''' </summary>
    Public ExerciseCounter As Short
    Public ExerciseCode As String
    Public Program As String
    Public ClientId As Long

    ''' <summary>
    ''' The *_Units fields hold human-readable descriptions taken from lookup rows or stored history
    ''' text, not codes; they are what Save writes and what the text builders print.
    ''' </summary>
    Public CommonName As String
    Public ExerciseDescription As String
    Public Times_Units As String
    Public Weight_Units As String
    Public Hold_Units As String
    Public Rest_Units As String
    Public Rate_Units As String
    Public Repetition_Units As String

    ''' <summary>
    ''' Sets, Repetitions, Hold, Rest, Rate and Rate2 are filled either from planned values or from
    ''' the actual ("A" prefixed) history values, depending on which path Init takes.
    ''' </summary>
    Public Sets As Double
    Public Repetitions As Double
    Public Weight As String
    Public Hold As Double
    Public Rest As Double
    Public Rate As Double
    Public Rate2 As Double

    ''' <summary>
    ''' The *_Code fields are lookup codes matched against the Code column of the lookup recordsets;
    ''' Init only fills them on the Exercise_Text path, so after a history load they keep their
    ''' previous or default values.
    ''' </summary>
    Public Times_Code As Short
    Public Weight_Code As Short
    Public Hold_Code As Short
    Public Rest_Code As Short
    Public Rate_Code As Short
    Public Repetition_Code As Short

    ''' <summary>
    ''' Frequency is only assigned from the Conversion column of DsTimes in
    ''' GetExerciseCodeDescriptions, so a history load leaves it unchanged.
    ''' </summary>
    Public Frequency As Double

    ''' <summary>
    ''' A non-Nothing Pyramids switches the sets and reps display to "PYR", the perform text to one
    ''' line per pyramid, and makes Save also write the pyramid rows.
    ''' </summary>
    Public Pyramids As CPyramids = Nothing
    Public Picture As String
    Public Alignment As String

    ''' <summary>
    ''' CommonFlag chooses whether GRExercise shows CommonName or ExerciseDescription.
    ''' </summary>
    Public CommonFlag As Boolean = False


    Public ReadOnly Property GRExercise() As String
        Get
            If CommonFlag = True Then
                GRExercise = CommonName
            Else
                GRExercise = ExerciseDescription

            End If

        End Get
    End Property
    ''' <summary>
    ''' The getter shows "PYR" instead of a number when pyramids exist; the setter converts with
    ''' CInt, so a fractional string such as "2.5" is rounded to a whole number, and non-numeric
    ''' text throws.
    ''' </summary>
    Public Property GRSets() As String
        Get
            If HasPyramids() = True Then
                Return "PYR"
            Else
                Return Sets.ToString
            End If
        End Get
        Set(ByVal Value As String)
            Sets = CInt(Value)
        End Set
    End Property
    Public Property GRReps() As String
        Get
            If HasPyramids() = True Then
                Return "PYR"
            Else
                Return Repetitions.ToString
            End If
        End Get
        Set(ByVal Value As String)
            Repetitions = CInt(Value)
        End Set
    End Property
    ''' <summary>
    ''' The setter treats the incoming string as a repetition code, scans DsRep from the first row
    ''' for a matching Code, and stores that row's Description, or "" if the scan reaches EOF.
    ''' Unlike GetExerciseCodeDescriptions, it does not check LanguageCode, so the first row with
    ''' that code wins.
    ''' </summary>
    Public Property GRRepUnits() As String
        Get
            Return Repetition_Units
        End Get

        Set(ByVal Value As String)
            Repetition_Code = Value
            DsRep.MoveFirst()
            While DsRep.EOF = False AndAlso DsRep.Fields("Code").value <> Repetition_Code
                DsRep.MoveNext()
            End While
            If DsRep.EOF = True Then
                Repetition_Units = ""
            Else
                Repetition_Units = DsRep.Fields("Description").value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same lookup as GRRepUnits but against DsTimes; Frequency is not updated here.
    ''' </summary>
    Public Property GRFrequency() As String
        Get
            Return Times_Units
        End Get
        Set(ByVal Value As String)
            Times_Code = Value

            DsTimes.MoveFirst()
            While DsTimes.EOF = False AndAlso DsTimes.Fields("Code").value <> Times_Code
                DsTimes.MoveNext()
            End While
            If DsTimes.EOF = True Then
                Times_Units = ""
            Else
                Times_Units = DsTimes.Fields("Description").value
            End If
        End Set
    End Property
    Public Property GRWeight() As String
        Get
            Return Weight
        End Get
        Set(ByVal Value As String)
            Weight = Value

        End Set
    End Property
    ''' <summary>
    ''' Scans DsWeight comparing Code with the incoming string Value rather than with the converted
    ''' Weight_Code, and blanks Weight_Units when no row matches.
    ''' </summary>
    Public Property GRWeightUnits() As String
        Get
            Return Weight_Units
        End Get
        Set(ByVal Value As String)
            Weight_Code = Value
            DsWeight.MoveFirst()
            While DsWeight.EOF = False AndAlso DsWeight.Fields("Code").Value <> Value
                DsWeight.MoveNext()
            End While
            If DsWeight.EOF = True Then
                Weight_Units = ""
            Else
                Weight_Units = DsWeight.Fields("Description").value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Rest is a Double but is exposed as Short, so the getter rounds the value; for example, 30.6
    ''' reads back as 31.
    ''' </summary>
    Public Property GRRest() As Short
        Get
            Return Rest
        End Get
        Set(ByVal Value As Short)
            Rest = Value

        End Set
    End Property
    ''' <summary>
    ''' GRRestUnits, GRHoldUnits and GRRateUnits all scan the same DsTime recordset, so the three
    ''' units share one table of time descriptions.
    ''' </summary>
    Public Property GRRestUnits() As String
        Get
            Return Rest_Units
        End Get
        Set(ByVal Value As String)
            Rest_Code = Value
            DsTime.MoveFirst()
            While DsTime.EOF = False AndAlso DsTime.Fields("Code").value <> Rest_Code
                DsTime.MoveNext()
            End While
            If DsTime.EOF = True Then
                Rest_Units = ""
            Else
                Rest_Units = DsTime.Fields("Description").value
            End If
        End Set
    End Property
    Public Property GRHold() As Short
        Get
            Return Hold
        End Get
        Set(ByVal Value As Short)
            Hold = Value
        End Set
    End Property
    Public Property GRHoldUnits() As String
        Get
            Return Hold_Units
        End Get
        Set(ByVal Value As String)
            Hold_Code = Value
            DsTime.MoveFirst()
            While DsTime.EOF = False AndAlso DsTime.Fields("Code").value <> Hold_Code
                DsTime.MoveNext()
            End While
            If DsTime.EOF = True Then
                Hold_Units = ""
            Else
                Hold_Units = DsTime.Fields("Description").value
            End If
        End Set
    End Property
    Public Property GRRate() As Short
        Get
            Return Rate
        End Get
        Set(ByVal Value As Short)
            Rate = Value

        End Set
    End Property
    Public Property GRRate2() As Short
        Get
            Return Rate2
        End Get
        Set(ByVal Value As Short)
            Rate2 = Value

        End Set
    End Property
    Public Property GRRateUnits() As String
        Get
            Return Rate_Units
        End Get
        Set(ByVal Value As String)
            Rate_Code = Value

            DsTime.MoveFirst()
            While DsTime.EOF = False AndAlso DsTime.Fields("Code").value <> Rate_Code
                DsTime.MoveNext()
            End While
            If DsTime.EOF = True Then
                Rate_Units = ""
            Else
                Rate_Units = DsTime.Fields("Description").value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fills every value for the current ExerciseCounter, ExerciseCode and ClientId.
    ''' ExerciseCounter, ExerciseCode and ClientId must be set before the call, and DB and the
    ''' lookup recordsets must be open.
    ''' </summary>
    Private Sub Init()

        Dim rs As CADORecordset = New CADORecordset
        Dim sSQL As String


        'Is this an exercise in an inprogress workout?
        sSQL = "SELECT History_Detail.Sets, History_Detail.Repetitions, "
        sSQL = sSQL & "History_Detail.Times_Units, "
        sSQL = sSQL & "History_Detail.Weight, History_Detail.Weight_Units, "
        sSQL = sSQL & "History_Detail.Hold, History_Detail.Hold_Units, "
        sSQL = sSQL & "History_Detail.Rest, History_Detail.Rest_Units, "
        sSQL = sSQL & "History_Detail.Rate, History_Detail.Rate_Units, "
        sSQL = sSQL & "History_Detail.Rate2, History_Detail.Repetition_Units, "
        sSQL = sSQL & "History_Detail.ASets, History_Detail.ARepetitions, "
        sSQL = sSQL & "History_Detail.AWeight, History_Detail.AHold, "
        sSQL = sSQL & "History_Detail.ARest, History_Detail.ARate, "
        sSQL = sSQL & "History_Detail.ARate2, Exercise.Exercise_Description, "
        sSQL = sSQL & "Exercise.CommonName FROM History, History_Detail, Exercise "
        sSQL = sSQL & "where  History.History_Key = "
        sSQL = sSQL & "History_Detail.History_Key and History.History_Key = "
        ' The subquery picks the highest History_Key that has a detail row for this exercise and
        ' client, so the outer join returns only that one history's detail joined to the Exercise
        ' row.
        sSQL = sSQL & "(Select Max(History.History_Key) from History, History_Detail "
        sSQL = sSQL & "where History.History_Key = History_Detail.History_Key and Exercise_Counter = " & ExerciseCounter.ToString & " and "
        sSQL = sSQL & "Exercise_Code = '" & Replace(ExerciseCode, "'", "''") & "' and ClientId = " & ClientId.ToString & ""
        sSQL = sSQL & ") and Exercise.Exercise_Counter = "
        sSQL = sSQL & "History_Detail.Exercise_Counter and Exercise.Exercise_Code = "
        sSQL = sSQL & "History_Detail.Exercise_Code and History_Detail.Exercise_Counter = "
        sSQL = sSQL & ExerciseCounter.ToString & " and History_Detail.Exercise_Code = '" & Replace(ExerciseCode, "'", "''") & "'"

        rs.Open(sSQL, DB)
        ' No history for this exercise means the defaults are used instead. This branch reads
        ' fields without checking EOF, so it expects an Exercise_Text row with Language_Code 0 to
        ' exist.
        If rs.EOF Then
            rs.Close()
            sSQL = "SELECT Exercise_Text.Sets, Exercise_Text.Repetitions, "
            sSQL = sSQL & "Exercise_Text.Times_Code, Exercise_Text.Weight, "
            sSQL = sSQL & "Exercise_Text.Weight_Code, Exercise_Text.Rest, "
            sSQL = sSQL & "Exercise_Text.Rest_Code, Exercise_Text.Hold, "
            sSQL = sSQL & "Exercise_Text.Hold_Code, Exercise.Exercise_Description, "
            sSQL = sSQL & "Exercise_Text.Rate, Exercise_Text.Rate_Code, Exercise.CommonName, "
            sSQL = sSQL & "Exercise_Text.Rate2, Exercise_Text.Repetition_Code "
            sSQL = sSQL & "From Exercise_Text, Exercise WHERE Exercise_Text.Exercise_Counter="
            sSQL = sSQL & ExerciseCounter.ToString & " AND Exercise_Text.Exercise_Code='"
            sSQL = sSQL & Replace(ExerciseCode, "'", "''") & "' AND Exercise_Text.Language_Code=0 and "
            sSQL = sSQL & "Exercise.Exercise_Counter = Exercise_Text.Exercise_Counter and "
            sSQL = sSQL & "Exercise.Exercise_Code = Exercise_Text.Exercise_Code "

            rs.Open(sSQL, DB)

            CommonName = IIf(IsDBNull(rs.Fields.Item("CommonName").Value), "", rs.Fields.Item("CommonName").Value)
            ExerciseDescription = rs.Fields.Item("Exercise_Description").Value
            Sets = rs.Fields.Item("Sets").Value
            Repetitions = rs.Fields.Item("Repetitions").Value
            ' Only codes come from Exercise_Text, so the unit descriptions are resolved afterwards
            ' by GetExerciseCodeDescriptions, which must run after every code field is assigned.
            Times_Code = rs.Fields.Item("Times_Code").Value
            Weight = IIf(IsDBNull(rs.Fields.Item("Weight").Value), "", rs.Fields.Item("Weight").Value)
            Weight_Code = rs.Fields.Item("Weight_Code").Value
            Rest = rs.Fields.Item("Rest").Value
            Rest_Code = rs.Fields.Item("Rest_Code").Value
            Hold = rs.Fields.Item("Hold").Value
            Hold_Code = rs.Fields.Item("Hold_Code").Value
            Repetition_Code = rs.Fields.Item("Repetition_Code").Value
            Rate = rs.Fields.Item("Rate").Value
            Rate_Code = rs.Fields.Item("Rate_Code").Value
            Rate2 = rs.Fields.Item("Rate2").Value
            GetExerciseCodeDescriptions()
            rs.Close()
            ' Only the picture with Picture_Seq 0 is loaded. If there is none, Picture and
            ' Alignment keep whatever they held before, which matters when Vary reuses this
            ' object.
            sSQL = "Select Picture, Alignment from Picture where Exercise_Counter = " & ExerciseCounter.ToString
            sSQL = sSQL & " and Exercise_Code = '" & Replace(ExerciseCode, "'", "''") & "' and Picture_Seq = 0"
            rs.Open(sSQL, DB)
            If Not rs.EOF Then
                ' The stored name gets ".cmp" appended, and GetImage and GetExportImage later
                ' prefix it with PicPath.
                Picture = rs.Fields("Picture").value & ".cmp"
                Alignment = rs.Fields("Alignment").value
            End If
            rs.Close()


        Else
            CommonName = IIf(IsDBNull(rs.Fields.Item("CommonName").Value), "", rs.Fields.Item("CommonName").Value)
            ExerciseDescription = rs.Fields.Item("Exercise_Description").Value
            ' History rows store unit descriptions as text, so no code lookup is needed on this
            ' path.
            Times_Units = rs.Fields.Item("Times_Units").Value
            Weight_Units = rs.Fields.Item("Weight_Units").Value
            Hold_Units = rs.Fields.Item("Hold_Units").Value
            Rest_Units = rs.Fields.Item("Rest_Units").Value
            Rate_Units = rs.Fields.Item("Rate_Units").Value
            Repetition_Units = rs.Fields.Item("Repetition_Units").Value
            ' A null or zero ASets is the test for whether actual values were recorded; either
            ' way, both sets of fields come from the same latest detail row.
            If IsDBNull(rs.Fields.Item("ASets").Value) OrElse rs.Fields.Item("ASets").Value = 0 Then
                'The workout was done on a previous day just display the settings for that day.
                Sets = rs.Fields.Item("Sets").Value
                Repetitions = rs.Fields.Item("Repetitions").Value
                Weight = IIf(IsDBNull(rs.Fields.Item("Weight").Value), "", rs.Fields.Item("Weight").Value)
                Hold = rs.Fields.Item("Hold").Value
                Rest = rs.Fields.Item("Rest").Value
                Rate = rs.Fields.Item("Rate").Value
                Rate2 = rs.Fields.Item("Rate2").Value

            Else
                'The workout is in the process of being done!
                Sets = rs.Fields.Item("ASets").Value
                Repetitions = rs.Fields.Item("ARepetitions").Value
                Weight = IIf(IsDBNull(rs.Fields.Item("AWeight").Value), "", rs.Fields.Item("AWeight").Value)
                Hold = rs.Fields.Item("AHold").Value
                Rest = rs.Fields.Item("ARest").Value
                Rate = rs.Fields.Item("ARate").Value
                Rate2 = rs.Fields.Item("ARate2").Value
            End If
            rs.Close()
            sSQL = "Select Picture, Alignment from Picture where Exercise_Counter = " & ExerciseCounter.ToString
            sSQL = sSQL & " and Exercise_Code = '" & Replace(ExerciseCode, "'", "''") & "' and Picture_Seq = 0"
            rs.Open(sSQL, DB)
            If Not rs.EOF Then
                Picture = rs.Fields("Picture").value & ".cmp"
                Alignment = rs.Fields("Alignment").value
            End If
            rs.Close()
        End If

    End Sub

    ''' <summary>
    ''' Assigns the identifying fields first, because Init builds its queries from them.
    ''' </summary>
    Public Sub New(ByVal ECounter As Short, ByVal ECode As String, ByVal Prog As String, ByVal CId As Long, ByVal CFlag As Boolean)
        MyBase.New()

        ExerciseCounter = ECounter
        ExerciseCode = ECode
        Program = Prog
        ClientId = CId
        CommonFlag = CFlag

        Init()
    End Sub
    ''' <summary>
    ''' Switches this object to another exercise while keeping Program, ClientId and CommonFlag,
    ''' then reloads everything through Init. Fields that Init does not overwrite keep the old
    ''' exercise's values.
    ''' </summary>
    Public Sub Vary(ByVal ECounter As Short, ByVal ECode As String)
        ExerciseCounter = ECounter
        ExerciseCode = ECode

        Init()

    End Sub


    ''' <summary>
    ''' Resolves each code to its LanguageCode 0 description in the matching lookup recordset. The
    ''' loops have no EOF check, so each nonzero code must exist there. Weight, rest, hold and rate
    ''' are skipped when their code is 0, leaving their previous units untouched, while repetition
    ''' and times codes are always looked up. The function always returns True.
    ''' </summary>
    Public Function GetExerciseCodeDescriptions() As Boolean
        ' Get the unit descriptions for any code fields.
        If Not IsDBNull(Weight_Code) AndAlso Weight_Code <> 0 Then
            DsWeight.MoveFirst()
            Do Until DsWeight.Fields("Code").Value = Weight_Code And DsWeight.Fields("LanguageCode").Value = 0
                DsWeight.MoveNext()
            Loop
            Weight_Units = DsWeight.Fields("Description").Value
        End If
        If Not IsDBNull(Repetition_Code) Then
            DsRep.MoveFirst()
            Do Until DsRep.Fields("Code").Value = Repetition_Code And DsRep.Fields("LanguageCode").Value = 0
                DsRep.MoveNext()
            Loop
            Repetition_Units = DsRep.Fields("Description").Value
        End If
        If Not IsDBNull(Times_Code) Then
            DsTimes.MoveFirst()
            Do Until DsTimes.Fields("Code").Value = Times_Code And DsTimes.Fields("LanguageCode").Value = 0
                DsTimes.MoveNext()
            Loop
            Times_Units = DsTimes.Fields("Description").Value
            ' The times lookup also provides Frequency from the row's Conversion column.
            Frequency = DsTimes.Fields("Conversion").Value
        End If
        If Not IsDBNull(Rest_Code) AndAlso Rest_Code <> 0 Then
            DsTime.MoveFirst()
            Do Until DsTime.Fields("Code").Value = Rest_Code And DsTime.Fields("LanguageCode").Value = 0
                DsTime.MoveNext()
            Loop
            Rest_Units = DsTime.Fields("Description").Value
        End If
        If Not IsDBNull(Hold_Code) AndAlso Hold_Code <> 0 Then
            DsTime.MoveFirst()
            Do Until DsTime.Fields("Code").Value = Hold_Code And DsTime.Fields("LanguageCode").Value = 0
                DsTime.MoveNext()
            Loop
            Hold_Units = DsTime.Fields("Description").Value
        End If
        If Not IsDBNull(Rate_Code) AndAlso Rate_Code <> 0 Then
            DsTime.MoveFirst()
            Do Until DsTime.Fields("Code").Value = Rate_Code And DsTime.Fields("LanguageCode").Value = 0
                DsTime.MoveNext()
            Loop
            Rate_Units = DsTime.Fields("Description").Value
        End If
        Return True

    End Function
    ''' <summary>
    ''' True when an ExerciseAlternative row with Primary = True exists for this exercise; the
    ''' recordset is used only to test whether any row came back.
    ''' </summary>
    Public Function HasVary() As Boolean
        Dim rs As CADORecordset = New CADORecordset
        Dim sSQL As String

        sSQL = "Select Exercise_Counter from ExerciseAlternative where Primary = True and Exercise_Counter = "
        sSQL = sSQL & ExerciseCounter.ToString & " and Exercise_Code = '" & Replace(ExerciseCode, "'", "''") & "' "

        rs.Open(sSQL, DB)

        If rs.EOF Then
            HasVary = False
        Else
            HasVary = True
        End If
        rs.Close()

    End Function
    Public Function HasPyramids() As Boolean

        If Pyramids Is Nothing Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Inserts one History_Detail row under HistoryKey with ProgramOrder POrder and Standard_Flag
    ''' False, writing the unit descriptions rather than codes. String values have single quotes
    ''' doubled so they fit in the quoted SQL literals.
    ''' </summary>
    Sub Save(ByVal HistoryKey As Long, ByVal POrder As Short, ByRef Tran As OleDb.OleDbTransaction)

        ' ---------------------------
        ' Write out the History_Detail Record.
        ' --------------------------
        Dim SQL As String
        SQL = "Insert Into History_Detail (History_Key, " &
                    "Exercise_Counter, " &
                    "Exercise_Code, " &
                    "Program, " &
                    "ProgramOrder, "
        SQL = SQL & "Sets, " &
                    "Repetitions, Repetition_Units, " &
                    "Times_Units, " &
                    "Weight, Weight_Units, " &
                    "Hold, Hold_Units, " &
                    "Rest, Rest_Units, " &
                    "Rate, Rate2, Rate_Units, Standard_Flag) " &
                    "Values (" & HistoryKey.ToString & ", " &
                                  ExerciseCounter.ToString() & ", " &
                                  "'" & Replace(ExerciseCode, "'", "''") & "', " &
                                  "'" & Replace(Program, "'", "''") & "', " &
                                  POrder.ToString
        SQL = SQL & ", " & Sets.ToString & ", " &
                    Repetitions.ToString & ", '" & Replace(Repetition_Units, "'", "''") & "', '" &
                    Replace(Times_Units, "'", "''") & "', '" &
                    Replace(Weight, "'", "''") & "', '" & Replace(Weight_Units, "'", "''") & "', " &
                    Hold.ToString & ", '" & Replace(Hold_Units, "'", "''") & "', " &
                    Rest.ToString & ", '" & Replace(Rest_Units, "'", "''") & "', " &
                    Rate.ToString & ", " & Rate2.ToString & ", '" &
                    Replace(Rate_Units, "'", "''") & "', False) "
        ' The detail row and the pyramid rows both go through Tran, so they commit or roll back
        ' together when the caller completes the transaction.
        DC.Execute(SQL, Tran)

            If HasPyramids() = True Then
                Pyramids.Save(HistoryKey, ExerciseCounter, ExerciseCode, Weight_Code, Program, Tran)
            End If

    End Sub

    ''' <summary>
    ''' Loads the picture with RasterCodecs and returns Nothing if the load throws for any reason,
    ''' such as a missing file. White is marked as the transparent color before conversion to a GDI+
    ''' Image.
    ''' </summary>
    Function GetImage() As Image
        Dim ras As New RasterCodecs
        Dim ri As RasterImage
        Dim gpic As Image
        Try
            ri = ras.Load(PicPath & Picture)
        Catch
            Return Nothing
        End Try
        ri.TransparentColor = RasterColor.FromGdiPlusColor(Color.White)
        ri.Transparent = True
        gpic = ri.ConvertToGdiPlusImage
        Return gpic
    End Function
    ''' <summary>
    ''' Redraws the loaded picture into a new raster image of the same size and bit depth before
    ''' making white transparent. Any load failure returns Nothing.
    ''' </summary>
    Public Function GetExportImage() As Image
        Dim ras As New RasterCodecs
        Dim ri As RasterImage
        Try
            ri = ras.Load(PicPath & Picture)
        Catch
            Return Nothing
        End Try
        Dim dri As RasterImage
        dri = New RasterImage(Leadtools.RasterMemoryFlags.Conventional, ri.Width, ri.Height, ri.BitsPerPixel, Leadtools.RasterByteOrder.Rgb, Leadtools.RasterViewPerspective.BottomLeft, Nothing, Nothing, 0)
        Dim i As Image = ri.ConvertToGdiPlusImage
        Dim rig As RasterImageGdiPlusGraphicsContainer = dri.CreateGdiPlusGraphics
        Dim g As Graphics = rig.Graphics
        g.InterpolationMode = InterpolationMode.HighQualityBicubic
        ' The source is drawn at (-1,-1) and sized one pixel larger; for a 100x100 picture it
        ' spans -1 to 100, so it fully covers destination pixels 0 to 99, and its outermost top
        ' and left edge falls just outside.
        g.DrawImage(i, -1, -1, ri.Width + 1, ri.Height + 1)
        i.Dispose()
        g.Dispose()
        dri.TransparentColor = RasterColor.FromGdiPlusColor(Color.White)
        dri.Transparent = True
        Return dri.ConvertToGdiPlusImage

    End Function
    ''' <summary>
    ''' pw is filled by GetPerformOnly and passed on, so GetUseOnly leaves out the weight line when
    ''' pyramid lines already gave weights. The use text follows after a blank line only when it is
    ''' non-empty.
    ''' </summary>
    Public Function GetPerform() As String
        Dim s As String = ""
        Dim s2 As String
        Dim pw As Boolean = False
        s = GetPerformOnly(pw)
        s2 = GetUseOnly(pw)
        If Len(s2) > 0 Then
            GetPerform = s & vbCrLf & vbCrLf & s2
        Else
            GetPerform = s
        End If

    End Function
    ''' <summary>
    ''' PWeight is set to True only when at least one pyramid has a nonzero weight. Phrases come
    ''' from DsPrint by code: 8, 9 and 11 build "perform 1 set of N", 26 and 27 pick singular or
    ''' plural repetitions, and 28 introduces the weight.
    ''' </summary>
    Public Function GetPerformOnly(ByRef PWeight As Boolean) As String
        PWeight = False
        If HasPyramids() = True Then
            Dim s3 As String = ""
            Dim p As CPyramid
            For Each p In Pyramids
                s3 = s3 & GetTextVal(8, 0) & " 1 " & GetTextVal(9, 0) & " " & GetTextVal(11, 0) & " " & p.Repetitions & " "
                If p.Repetitions = 1 Then
                    s3 = s3 & GetTextVal(26, 0)
                Else
                    s3 = s3 & GetTextVal(27, 0)
                End If
                s3 = s3 & ", " & Times_Units
                If p.Weight = 0 Then
                    s3 = s3 & "."
                Else
                    s3 = s3 & " " & GetTextVal(28, 0) & " " & p.Weight & " " & Weight_Units & "."
                    PWeight = True
                End If
                s3 = s3 & vbCrLf
            Next
            ' Every pyramid line ends in vbCrLf, so the last two characters are cut off.
            Return s3.Substring(0, Len(s3) - 2)
        Else
            ' Without pyramids, one sentence is built; for example, Sets 3 and Repetitions 10 give
            ' phrase 8, " 3 ", plural phrase 10, then " " & phrase 11 & " 10 " & Repetition_Units
            ' & ", ", and finally Times_Units & ".".
            Dim s As String = GetTextVal(8, 0)
            s = s & " " & Sets & " "
            If Sets = 1.0 Then
                s = s & GetTextVal(9, 0)
            Else
                s = s & GetTextVal(10, 0)
            End If
            ' A zero or negative repetition count drops the repetition clause entirely and leaves
            ' just ", " before the times text.
            If Repetitions <= 0 Then
                s = s & ", "
            Else
                If Repetitions = 1.0 Then
                    s = s & " " & GetTextVal(11, 0) & " 1 " & Repetition_Units & ", "
                Else
                    s = s & " " & GetTextVal(11, 0) & " " & Repetitions & " " & Repetition_Units & ", "
                End If
            End If
            s = s & Times_Units & "."
            Return s

        End If

    End Function
    ''' <summary>
    ''' Builds up to four lines (weight, hold, rest, rate), each ending in vbCrLf, and returns ""
    ''' when none of those unit descriptions has text. The weight line is left out when PWeight is
    ''' True; if Weight is blank, only the unit is printed after phrase 18.
    ''' </summary>
    Public Function GetUseOnly(ByVal PWeight As Boolean) As String

        Dim result As String = ""
        If Len(Trim(Weight_Units)) > 0 Or Len(Trim(Rest_Units)) > 0 _
        Or Len(Trim(Hold_Units)) > 0 Or Len(Trim(Rate_Units)) > 0 Then

            If Len(Trim(Weight_Units)) > 0 And PWeight = False Then
                result = result & GetTextVal(18, 0) & " "
                If Weight = "" Then
                    result = result & Weight_Units & "." & vbCrLf
                Else
                    result = result & Weight & " " & Weight_Units & "." & vbCrLf
                End If
            End If

            If Len(Trim(Hold_Units)) > 0 Then
                result = result & GetTextVal(19, 0) & " " & Hold & " " & Hold_Units & "." & vbCrLf
            End If

            If Len(Trim(Rest_Units)) > 0 Then
                Dim s1 As String = "NoRestOneSet"
                Dim s2 As String = "True"
                ' The rest line appears when GetReg returns "False" for "NoRestOneSet" or when
                ' there is more than one set; for example, with Sets 1 and GetReg returning
                ' "True", no rest line is written.
                If GetReg(s1, s2) = "False" Or Sets > 1.0 Then
                    result = result & GetTextVal(20, 0) & " " & Rest & " " & Rest_Units & " " & GetTextVal(21, 0) & "." & vbCrLf
                End If
            End If

            If Len(Trim(Rate_Units)) > 0 Then
                ' Phrase 15, then the rate, then singular phrase 16 when Rate is exactly 1 or
                ' plural phrase 17 otherwise, then Rate2 and the rate units.
                result = result & GetTextVal(15, 0) & " " & Rate & " "
                If Rate = 1.0 Then
                    result = result & GetTextVal(16, 0) & " "
                Else
                    result = result & GetTextVal(17, 0) & " "
                End If
                result = result & Rate2 & " " & Rate_Units & "." & vbCrLf
            End If

            ' Removes the trailing vbCrLf of the last line added.
            If Len(result) > 2 Then result = result.Substring(0, Len(result) - 2)

        End If

        Return result

    End Function
    ''' <summary>
    ''' Scans DsPrint from the first row until both LanguageCode and Code match; there is no EOF
    ''' check, so the requested code must exist for that language. Every call in this class passes
    ''' language 0.
    ''' </summary>
    Private Function GetTextVal(ByVal Code As Short, ByVal Lang As Short) As String
        ' Get the specified text for a given Code and LanguageCode
        DsPrint.MoveFirst()
        Do Until DsPrint.Fields("LanguageCode").Value = Lang And DsPrint.Fields("Code").Value = Code
            DsPrint.MoveNext()
        Loop
        Return DsPrint.Fields("Description").Value

    End Function

End Class
