' Loads a form's name and file from the Forms table, then prints that form or exports it to PDF
' with a header and footer drawn on each page. The constructor and GetFromDB fill FileName and
' Description from FormId and FormCode. Print sizes a hidden text control, hooks TXImageCreated so
' embedded images are looked up under PicPath, loads the .tx file and wires PrintPage to the print
' document. PrintPage calls GetLogo for a resized logo and draws the date, a page number from the
' Page field, a notice and facility text; Print resets Page before each run.
Imports System.IO
Imports C1.C1PrintDocument.Export
Imports TXTextControl
Imports Leadtools.Codecs
Imports Leadtools.ImageProcessing

Public Class CTopic
    Implements ICloneable

    ''' <summary>
    ''' FormId and FormCode together select one Forms row; FileName has no folder or extension,
    ''' since Print adds PicPath before it and ".tx" after it.
    ''' </summary>
    Public FormId As Short
    Public FormCode, FileName, Description As String
    Dim Font As New Drawing.Font("Arial", 12)
    Dim FontBold As New Drawing.Font("Arial", 12, FontStyle.Bold)
    Dim FontSmall As New Drawing.Font("Arial", 8, FontStyle.Bold)
    ''' <summary>
    ''' Page counts pages drawn in the current run; PicCounter counts images whose names
    ''' TXImageCreated rewrote.
    ''' </summary>
    Dim Page As Short, PicCounter As Integer

    ''' <summary>
    ''' The constructor queries the database again, and the fields copied afterwards make the copy
    ''' keep this object's values even if the row has changed.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Dim T As New CTopic(FormId, FormCode)
        With T
            .FileName = Me.FileName
            .FormCode = Me.FormCode
            .FileName = Me.FileName
            .Description = Me.Description
        End With

        Clone = T

    End Function

    Public Sub New(ByVal FId As Short, ByVal FCode As String)
        FormId = FId
        FormCode = FCode
        Call GetFromDB(True)

    End Sub

    Public Sub GetFromDB(ByVal Overwrite As Boolean)
        Dim SQL As String
        Dim RS As New CADORecordset

        ' Single quotes in FormCode are doubled, so a code like A'B becomes A''B and stays inside
        ' the SQL string literal.
        SQL = "Select FormName, FormFile from Forms where FormId = " & FormId.ToString & " and FormCode = '" & Replace(FormCode, "'", "''") & "'"

        RS.Open(SQL, DB)

        ' Only the first returned row is read.
        FileName = RS.Fields("FormFile").Value
        Description = RS.Fields("FormName").Value

        RS.Close()

    End Sub

    ''' <summary>
    ''' Keeps only the text after the last backslash (or slash) and puts PicPath in front. For example,
    ''' "C:\a\logo.bmp" becomes PicPath &amp; "logo.bmp". An empty name makes Mid$ fail, and the
    ''' handler then leaves the name unchanged.
    ''' </summary>
    Private Sub TXImageCreated(sender As Object, e As TXTextControl.ImageEventArgs)
        On Error GoTo L0

        Dim FName As String = ""

        Dim X As Short, SS As String
        Dim Str As String
        Str = e.Image.FileName
        X = Len(e.Image.FileName)

        ' Walks backward one character at a time until a separator, so "a/b\c.bmp" gives "c.bmp";
        ' a name with no separator is kept whole when X reaches 0.
        Do
            SS = Mid$(Str, X, 1)
            If SS <> "\" And SS <> "/" Then FName = SS & FName
            X = X - 1
        Loop Until X = 0 Or SS = "\" Or SS = "/"

        e.Image.FileName = PicPath & FName
        PicCounter = PicCounter + 1

L0:

    End Sub

    ''' <summary>
    ''' With OutFileName set, the document is printed to a temporary file, exported to PDF and the
    ''' method returns; otherwise it goes to the printer, through a dialog when Dialog is True.
    ''' </summary>
    Public Sub Print(ByVal Dialog As Boolean, ByRef Tx As TextControl, Optional ByVal OutFileName As String = "")

        Dim LS As LoadSettings
        Dim Pd As System.Windows.Forms.PrintDialog
        Dim P As New Printing.PrintDocument
        Dim Ps As New System.Drawing.Printing.PageSettings
        Dim B As New Rectangle

        Page = 0
        ' Sizes the control to the default page's printable area, in hundredths of an inch; a page
        ' 850 wide with 100 margins on each side gives 650.
        B.Width = Ps.Bounds.Width - Ps.Margins.Left - Ps.Margins.Right
        B.Height = Ps.Bounds.Height - Ps.Margins.Top - Ps.Margins.Bottom
        Tx.Bounds = B

        ' An empty FileName is read again from the database before loading.
        If FileName = "" Then Call GetFromDB(True)
        PicCounter = 0

        LS = New LoadSettings
        LS.ImageSearchPath = PicPath
        LS.PageMargins.Right = 100
        LS.PageMargins.Left = 100
        LS.PageMargins.Top = 100
        LS.PageMargins.Bottom = 100
        Tx.Visible = True
        Tx.Visible = False
        Tx.Top = 1
        Tx.Left = 1

        Tx.CreateControl()

        ' The handler is attached before Load so each image in the file is redirected as it is
        ' created.
        AddHandler Tx.ImageCreated, AddressOf Me.TXImageCreated

        Tx.Load(PicPath & FileName & ".tx", TXTextControl.StreamType.InternalFormat, LS)

        ' PrintPage then draws the header and footer on each page of P.
        AddHandler P.PrintPage, AddressOf PrintPage
        System.Threading.Thread.Sleep(500)

        If OutFileName <> "" Then
            Try
                P.PrinterSettings.PrintToFile = True
                ' The temporary file is named by the GetReg value for NetworkCode, with "123" as
                ' its default, and is deleted after the export.
                P.PrinterSettings.PrintFileName = System.IO.Path.GetTempPath() & GetReg("NetworkCode", "123")
                Tx.Print(P)

                ' Resetting Page restarts the footer numbering at 1 for the pages drawn during
                ' Export.
                Page = 0
                Dim p1 As New PdfExporter
                p1.Document = P
                p1.OutputFileName = OutFileName
                p1.ShowOptions = Dialog
                p1.Export()
                File.Delete(System.IO.Path.GetTempPath() & GetReg("NetworkCode", "123"))
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                WriteEvent("Export Topics: " + ex.Message)
            End Try
            Return

        End If


        ' The dialog allows only the whole range, 1 to Tx.Pages; cancelling prints nothing.
        If Dialog Then
            Pd = New System.Windows.Forms.PrintDialog

            With Pd
                .Document = P
                .AllowSomePages = False
                .AllowPrintToFile = False
                .PrinterSettings.FromPage = 1
                .PrinterSettings.ToPage = Tx.Pages
                If .ShowDialog() = DialogResult.OK Then Tx.Print(P)
            End With

        Else
            Tx.Print(P)
        End If


    End Sub


    ''' <summary>
    ''' Reads the default ListCode 30 entry, loads its .cmp image from PicPath and scales it to fit
    ''' 200 wide by 100 high. It returns Nothing when there is no entry or the load fails, and the
    ''' caller disposes the image.
    ''' </summary>
    Private Function GetLogo() As System.Drawing.Image

        Dim RS As New CADORecordset
        Dim SQL As String, PName As String
        Dim CL As RasterCodecs
        CL = New RasterCodecs
        Dim RI As Leadtools.RasterImage

        SQL = "Select Description, Default from ListCode where ListCode = 30 and Default = True"
        RS.Open(SQL, DB)

        Dim I As Double, Y As Double

        If Not RS.EOF Then
            PName = RS.Fields("Description").Value
            ' InStr is 1-based, so Substring(InStr) starts just after the "|". For example,
            ' "Logo|clinic" gives "clinic.cmp".
            PName = PName.Substring(InStr(PName, "|")) & ".cmp"

            Try
                RI = CL.Load(PicPath & PName)

                ' Width is set to 200 and height scaled to keep the aspect ratio; a height over
                ' 100 is capped at 100 and the width scaled to match. For example 400 by 300 gives
                ' 200 by 150, then 133.3 by 100.
                Y = 200
                I = RI.Height * (200 / RI.Width)

                If I > 100 Then
                    I = 100
                    Y = RI.Width * (100 / RI.Height)

                    Do While Y > 200
                        I = I - 1
                        Y = RI.Width * (I / RI.Height)
                    Loop

                End If
                ' CInt rounds, so 133.3 becomes 133.
                Dim cmd As SizeCommand = New SizeCommand(CInt(Y), CInt(I), Leadtools.RasterSizeFlags.Bicubic)
                cmd.Run(RI)


                GetLogo = RI.ConvertToGdiPlusImage()
                RI.Dispose()

            Catch ex As Exception
                GetLogo = Nothing
                If RI IsNot Nothing Then RI.Dispose()
                CL.Dispose()
                RS.Close()
                Exit Function
            End Try

        Else
            GetLogo = Nothing
        End If

        RS.Close()
        CL.Dispose()

    End Function

    ''' <summary>
    ''' Page is incremented first, so the first page shows 1.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

        Dim X As Short, Y As Short
        Dim G As Graphics

        Page = Page + 1
        G = e.Graphics

        Dim Logo As System.Drawing.Image = GetLogo()
        If Not Logo Is Nothing Then
            G.DrawImage(Logo, 5, 5, Logo.Width, Logo.Height)
            Logo.Dispose()
        End If


        ' Label and value are placed by the widths of sample strings, so their positions do not
        ' depend on the actual date: the label starts where "DATE: 99/99/9999" would, and the
        ' value where "99/99/9999" would, each 45 from the right edge.
        X = e.PageBounds.Width - G.MeasureString("DATE: 99/99/9999", FontBold).Width - 45
        Y = 5
        G.DrawString("Date:", FontBold, Brushes.Black, X, Y)
        X = e.PageBounds.Width - G.MeasureString("99/99/9999", FontBold).Width - 45

        G.DrawString(Format(Now, "short date"), Font, Brushes.Black, X, Y)

        X = e.PageBounds.Width - G.MeasureString("DATE: 99/99/9999", FontBold).Width - 45
        ' The Page line sits one bold line height plus 6 below the date line.
        Y = G.MeasureString("DATE: 99/99/9999", FontBold).Height + 6
        G.DrawString("Page:", FontBold, Brushes.Black, X, Y)
        X = e.PageBounds.Width - G.MeasureString("99/99/9999", FontBold).Width - 45

        G.DrawString(Page, Font, Brushes.Black, X, Y)

        ' Footer lines rise from the page bottom: the notice sits two small-font line heights plus
        ' 40 up, the facility text one line height plus 39 up.
        Y = e.PageBounds.Bottom - G.MeasureString("M", FontSmall).Height * 2 - 40

        G.DrawString("This information is to be used only under the direction of a licensed, qualified professional.", FontSmall, Brushes.Black, 1, Y)

        Y = e.PageBounds.Bottom - G.MeasureString("M", FontSmall).Height - 39
        G.DrawString(GetReg("FacilityInfo", ""), FontSmall, Brushes.Black, 1, Y)

        X = e.PageBounds.Right - G.MeasureString("Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc.", FontSmall).Width - 40

        G.DrawString("Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc.", FontSmall, Brushes.Black, X, Y)

    End Sub

End Class
