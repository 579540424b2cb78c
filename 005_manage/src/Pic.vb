Module Pic
    Public Declare Function GetDeviceCaps Lib "gdi32.dll" (ByVal hDc As IntPtr, ByVal funct As Integer) As Integer
    Public Declare Auto Function CreateDC Lib "gdi32" (ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As IntPtr) As IntPtr
    Public Declare Function DeleteDC Lib "gdi32.dll" (ByRef hDC As IntPtr) As Boolean

    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Const PHYSICALOFFSETX As Integer = 112
    Private Const PHYSICALOFFSETY As Integer = 113
    Private Const HORZRES As Integer = 8
    Private Const VERTRES As Integer = 10
    Private Const HORZSIZE As Integer = 4
    Private Const VERTSIZE As Integer = 6
    Public Const SW_SHOWNORMAL As Short = 1

    Declare Function GetDesktopWindow Lib "user32" () As Integer
    Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    Public Function GetIni(ByVal Section As String, ByVal Key As String, ByVal Filename As String) As String
        Dim rtn As Integer
        Dim Sb As New System.Text.StringBuilder(250)
        ' A missing key or file yields the empty default, and values longer than 249 characters
        ' are cut off.
        rtn = GetPrivateProfileString(Section, Key, "", Sb, 250, Filename)
        Return Sb.ToString
    End Function
    Public Sub SetIni(ByVal Section As String, ByVal Key As String, ByVal Filename As String, ByVal Val As String)
        Dim rtn As Integer
        rtn = WritePrivateProfileString(Section, Key, Val, Filename)
    End Sub
    Public Sub GetHardMargins(ByVal hDC As IntPtr, ByRef Left As Single, ByRef Top As Single, ByRef Right As Single, ByRef Bottom As Single)
        Dim HardMarginX As Single
        Dim HardMarginY As Single
        Dim PaperWidth As Single
        Dim PaperHeight As Single
        Dim ScreenResX As Single
        Dim ScreenResY As Single
        Dim PrinterResX As Single
        Dim PrinterResY As Single
        HardMarginX = Convert.ToSingle(GetDeviceCaps(hDC, PHYSICALOFFSETX))
        HardMarginY = Convert.ToSingle(GetDeviceCaps(hDC, PHYSICALOFFSETY))
        PaperWidth = Convert.ToSingle(GetDeviceCaps(hDC, HORZRES))
        PaperHeight = Convert.ToSingle(GetDeviceCaps(hDC, VERTRES))
        ' GetDeviceCaps returns HORZSIZE and VERTSIZE in whole millimetres, so dividing by 25.4
        ' gives the printable width and height in inches.
        PrinterResX = Convert.ToSingle(GetDeviceCaps(hDC, HORZSIZE)) / 25.4F
        PrinterResY = Convert.ToSingle(GetDeviceCaps(hDC, VERTSIZE)) / 25.4F
        ' This gives device pixels per inch; for example, 4800 printable pixels over 8 inches
        ' gives 600.
        ScreenResX = PaperWidth / PrinterResX
        ScreenResY = PaperHeight / PrinterResY
        ' The physical offset is in device pixels, so dividing by pixels per inch gives inches
        ' from the paper edge, e.g. 100 / 600 ≈ 0.17.
        Left = HardMarginX / ScreenResX
        Top = HardMarginY / ScreenResY
        ' Bottom and Right are the far edges of the printable area, in inches from the paper's
        ' top-left corner.
        Bottom = Top + PrinterResY
        Right = Left + PrinterResX
    End Sub
End Module
