Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinTabControl


''' <summary>
''' Creation filter that makes tab captions wrap onto more than one line instead of being cut off.
''' </summary>
Public Class CTabDrawFilter
    Implements Infragistics.Win.IUIElementCreationFilter

    ' Summary: Implementation of the IUIElementCreationFilter interface member
    '          in which we'll modify the tab to wrap the caption.
    Public Sub AfterCreateChildElements(ByVal parent As Infragistics.Win.UIElement) Implements Infragistics.Win.IUIElementCreationFilter.AfterCreateChildElements

        ' Test to see if the element just created is a TabItemUIElement.
        If TypeOf parent Is Infragistics.Win.UltraWinTabs.TabItemUIElement Then
            Dim tabItemElement As Infragistics.Win.UltraWinTabs.TabItemUIElement = CType(parent, Infragistics.Win.UltraWinTabs.TabItemUIElement)

            ' If the cast fails, the error is ignored and the tab keeps its single-line caption.
            Try
                CType(tabItemElement, Infragistics.Win.ImageAndTextUIElementEx).WrapText = True
            Catch ex As Exception

            End Try
        End If
    End Sub

    ' Summary: Implementation of IUIElementCreationFilter interface member
    Public Function BeforeCreateChildElements(ByVal parent As Infragistics.Win.UIElement) As Boolean Implements Infragistics.Win.IUIElementCreationFilter.BeforeCreateChildElements
        ' Returning False lets the default child elements be created first.
        Return False
    End Function
End Class
