' Fills the exercise tree with the popular-exercise list, grouped under fixed body-area root
' nodes. PopulatePopularList hides the picture, sets the title and opens a recordset from
' GetExerciseSQL(2). It then rebuilds the fifteen root nodes and walks the rows, handing each
' exercise to AddBodyAreaNode once for every body-area flag set on that row. The RBCommon option
' decides which name is shown.
Imports C1.C1PrintDocument
Imports C1.Win.C1PrintDocument

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region " Select Exercise by Body Area"
    ''' <summary>
    ''' Returns True whenever it reaches the end. Errors surface as exceptions, not as a False
    ''' result.
    ''' </summary>
    Public Function PopulatePopularList() As Boolean
        Dim ExerciseName As String
        Dim ExerciseKey As String
        Dim ExerciseSQL As String
        Dim rs As New CADORecordset

        ImPic.Visible = False
        LExerciseTitle.Text = "Popular Exercises:"

        ' The query must return every column read below: CommonName, Exercise_Description,
        ' Exercise_Code, Exercise_Counter, PrimaryMin, Alignment, Picture and the fifteen *_Flag
        ' columns.
        ExerciseSQL = GetExerciseSQL(2)
        rs.Open(ExerciseSQL, DB)
        Try

            ' Clearing first stops repeated calls from stacking duplicate roots. Each root's key
            ' equals its text, and that same string is the first argument given to AddBodyAreaNode
            ' below. The order of these Add calls sets the on-screen order of the areas.
            TRExercise.Nodes.Clear()
            TRExercise.Nodes.Add("Neck", "Neck")
            TRExercise.Nodes.Add("Pectoral", "Pectoral")
            TRExercise.Nodes.Add("Back", "Back")
            TRExercise.Nodes.Add("Gluteals", "Gluteals")
            TRExercise.Nodes.Add("Deltoid", "Deltoid")
            TRExercise.Nodes.Add("Biceps", "Biceps")
            TRExercise.Nodes.Add("Triceps", "Triceps")
            TRExercise.Nodes.Add("Forearm", "Forearm")
            TRExercise.Nodes.Add("Quadriceps", "Quadriceps")
            TRExercise.Nodes.Add("Hamstring", "Hamstring")
            TRExercise.Nodes.Add("Abductor Thigh", "Abductor Thigh")
            TRExercise.Nodes.Add("Adductor Thigh", "Adductor Thigh")
            TRExercise.Nodes.Add("Calf", "Calf")
            TRExercise.Nodes.Add("Abdominal", "Abdominal")
            TRExercise.Nodes.Add("Cardiovascular", "Cardiovascular")

            Do While Not rs.EOF
                ' The common name is used only when that option is checked and the field is
                ' non-empty. Otherwise, for example with an empty CommonName, the description is
                ' shown instead.
                If RBCommon.Checked And Len(rs.Fields("CommonName").Value) > 0 Then
                    ExerciseName = rs.Fields("CommonName").Value
                Else
                    ExerciseName = rs.Fields("Exercise_Description").Value
                End If
                ' The base key joins the trimmed code and counter; for example, code "AB " with
                ' counter 12 gives "AB12". Each area then puts its own letter in front ("NAB12",
                ' "PAB12"), so the same exercise gets distinct node keys under different areas.
                ExerciseKey = Trim(rs.Fields("Exercise_Code").Value) & Trim(rs.Fields("Exercise_Counter").Value)

                ' The flags are tested independently, so one row can add a node under several
                ' areas. A null PrimaryMin is passed as 0.
                If rs.Fields("Neck_Flag").Value Then
                    ' The arguments are the parent area key, the prefixed node key, the display
                    ' name, PrimaryMin, the raw counter and code, then Alignment and Picture from
                    ' the row.
                    AddBodyAreaNode("Neck", "N" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Pectoral_Flag").Value Then
                    AddBodyAreaNode("Pectoral", "P" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Back_Flag").Value Then
                    AddBodyAreaNode("Back", "B" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Gluteals_Flag").Value Then
                    AddBodyAreaNode("Gluteals", "G" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Deltoid_Flag").Value Then
                    AddBodyAreaNode("Deltoid", "D" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Biceps_Flag").Value Then
                    ' Biceps uses "I" because "B" is already taken by Back.
                    AddBodyAreaNode("Biceps", "I" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Triceps_Flag").Value Then
                    AddBodyAreaNode("Triceps", "T" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Forearm_Flag").Value Then
                    AddBodyAreaNode("Forearm", "F" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Quadriceps_Flag").Value Then
                    AddBodyAreaNode("Quadriceps", "Q" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("Hamstring_Flag").Value Then
                    AddBodyAreaNode("Hamstring", "H" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("AbductorThigh_Flag").Value Then
                    ' Abductor Thigh takes "A"; Adductor Thigh below uses "U" so the two keys
                    ' never collide.
                    AddBodyAreaNode("Abductor Thigh", "A" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If    'abductor thigh

                If rs.Fields("AdductorThigh_Flag").Value Then
                    AddBodyAreaNode("Adductor Thigh", "U" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If      'adductor thigh


                If rs.Fields("Calf_Flag").Value Then
                    AddBodyAreaNode("Calf", "C" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                '---------------private exercises-----------------
                If rs.Fields("PAbdominal_Flag").Value Then
                    ' Abdominal uses "O" because "A" belongs to Abductor Thigh. Its flag column
                    ' carries a "P" prefix, unlike the flag columns above.
                    AddBodyAreaNode("Abdominal", "O" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                If rs.Fields("PCardiovascular_Flag").Value Then
                    ' Cardiovascular uses "R" because "C" is taken by Calf.
                    AddBodyAreaNode("Cardiovascular", "R" & ExerciseKey, ExerciseName, IIf(IsDBNull(rs.Fields("PrimaryMin").Value), 0, rs.Fields("PrimaryMin").Value), rs.Fields("Exercise_Counter").Value, rs.Fields("Exercise_Code").Value, rs.Fields("Alignment").Value, rs.Fields("Picture").Value)
                End If

                ' Advancing is required; without it the loop would re-read the same row forever.
                rs.MoveNext()
            Loop

        Finally
            ' The Finally block closes the recordset even when building a node throws partway
            ' through the rows.
            rs.Close()
        End Try

        Return True

    End Function
#End Region


End Class
