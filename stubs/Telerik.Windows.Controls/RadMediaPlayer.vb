' Stands in for the vendor's media player control: only the members that MainPage calls.
Imports System.Collections.ObjectModel
Imports System.Windows.Controls
Imports System.Windows.Markup

<Assembly: XmlnsDefinition("http://schemas.telerik.com/2008/xaml/presentation", "Telerik.Windows.Controls")>

Public Class RadMediaItem
    Public Property Title() As String
    Public Property Source() As Uri
End Class

Public Class RadMediaPlayer
    Inherits ContentControl

    Private _currentItem As RadMediaItem

    Public ReadOnly Property Items() As New Collection(Of RadMediaItem)()

    Public Property CurrentItem() As RadMediaItem
        Get
            Return _currentItem
        End Get
        Set(ByVal value As RadMediaItem)
            _currentItem = value
            ' Plays the item: the player shows a MediaElement on its Source.
            Dim media As New MediaElement()
            media.Source = value.Source
            Content = media
        End Set
    End Property
End Class
