' Builds the exercise tree from the database: it clears the tree, adds nine fixed body-area root
' nodes, then reads each exercise row returned by the query text from GetExerciseSQL. For every
' body-area flag set on a row, it calls AddBodyAreaNode with that area's root key, a prefixed node
' key, the display text and the row's minutes, counter, code, alignment and picture values. The
' display text comes from the RBCommon radio button's state when the tree is filled.
Imports System.Security.Cryptography
Imports VB = Microsoft.VisualBasic
Imports Fitness3.TabControl
Imports System.Drawing.Printing
Imports System.Drawing
Imports Leadtools
Imports Leadtools.WinForms
Imports TxTextControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinSchedule
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region "Subroutines"

    ''' <summary>
    ''' Returns True once every row has been processed. An exception raised inside the Try still
    ''' propagates, but only after the Finally block closes the recordset.
    ''' </summary>
    Public Function PopulateExerciseList() As Boolean

        Dim RS As New CADORecordset
        ' SC is the display text, and ID is the key suffix shared by every area node made from one
        ' row.
        Dim SC, ID As String
        LExerciseTitle.Text = "All Exercises:"
        Dim SQL As String = GetExerciseSQL(3)
        RS.Open(SQL, DB)
        Try
            ' Clearing first keeps a repeat call from duplicating nodes. Each root's key equals
            ' its text, and that key is what AddBodyAreaNode receives as its first argument, so
            ' the strings must match exactly.
            TRExercise.Nodes.Clear()
            TRExercise.Nodes.Add("Shoulder", "Shoulder")
            TRExercise.Nodes.Add("Elbow", "Elbow")
            TRExercise.Nodes.Add("Cervical", "Cervical")
            TRExercise.Nodes.Add("Thoracic", "Thoracic")
            TRExercise.Nodes.Add("Lumbar", "Lumbar")
            TRExercise.Nodes.Add("Abdominal", "Abdominal")
            TRExercise.Nodes.Add("Hip", "Hip")
            TRExercise.Nodes.Add("Knee", "Knee")
            TRExercise.Nodes.Add("Ankle", "Ankle")
            Do Until RS.EOF
                ' And does not short-circuit, so the CommonName length is evaluated even when
                ' RBCommon is unchecked. Rows whose common name is empty fall back to the
                ' description.
                If RBCommon.Checked And Len(RS.Fields("CommonName").Value) > 0 Then
                    SC = RS.Fields("CommonName").Value
                Else : SC = RS.Fields("Exercise_Description").Value
                End If
                ' Example: Exercise_Code "SH " and Exercise_Counter 12 give ID "SH12", so the
                ' Shoulder node key becomes "SSH12".
                ID = Trim(RS.Fields("Exercise_Code").Value) & Trim(RS.Fields("Exercise_Counter").Value)
                ' The flags are checked independently, so one row can appear under several areas.
                ' Each area's one-letter prefix keeps those keys distinct; Abdominal uses "B"
                ' because "A" is taken by Ankle.
                If CBool(RS.Fields("Shoulder_Flag").Value) = True Then
                    ' A null PrimaryMin is passed as 0. IIf evaluates both branches, which is
                    ' harmless here because reading a field's Value has no side effect.
                    AddBodyAreaNode("Shoulder", ("S" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                If CBool(RS.Fields("Elbow_Flag").Value) = True Then
                    AddBodyAreaNode("Elbow", ("E" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                If CBool(RS.Fields("Cervical_Flag").Value) = True Then
                    AddBodyAreaNode("Cervical", ("C" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                If CBool(RS.Fields("Thoracic_Flag").Value) = True Then
                    AddBodyAreaNode("Thoracic", ("T" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                If CBool(RS.Fields("Lumbar_Flag").Value) = True Then
                    AddBodyAreaNode("Lumbar", ("L" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                If CBool(RS.Fields("Abdominal_Flag").Value) = True Then
                    AddBodyAreaNode("Abdominal", ("B" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                If CBool(RS.Fields("Hip_Flag").Value) = True Then
                    AddBodyAreaNode("Hip", ("H" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                If CBool(RS.Fields("Knee_Flag").Value) = True Then
                    AddBodyAreaNode("Knee", ("K" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                If CBool(RS.Fields("Ankle_Flag").Value) = True Then
                    AddBodyAreaNode("Ankle", ("A" & ID), SC, IIf(IsDBNull(RS.Fields("PrimaryMin").Value), 0, RS.Fields("PrimaryMin").Value), RS.Fields("Exercise_Counter").Value, RS.Fields("Exercise_Code").Value, RS.Fields("Alignment").Value, RS.Fields("Picture").Value)
                End If
                ' Without this advance, EOF never becomes true and the loop never ends.
                RS.MoveNext()
            Loop
        Finally
            ' Runs whether the loop completes or throws.
            RS.Close()
        End Try
        Return True
    End Function

#End Region
End Class
