' Fills a separate playlist with two media entries when the page is built, and mirrors each new
' selection into the player. Selecting an entry copies its title and source into a fresh
' RadMediaItem, which becomes the player's only item and its current one.
Imports System.Windows
Imports System.Windows.Controls
Imports Telerik.Windows.Controls

Partial Public Class MainPage
    Inherits UserControl

    Public Sub New()
        InitializeComponent()

        Dim item1 As New MyMediaItem()
        item1.Title = "Day 1 keynote featuring Bill Buxton and Scott Guthrie."
        item1.Source = New Uri("http://mschannel9.vo.msecnd.net/o9/mix/09/wmv/key01.wmv", UriKind.Absolute)

        Dim item2 As New MyMediaItem()
        item2.Title = "Day 2 keynote featuring Dean Hachamovitch and Deborah Adler."
        item2.Source = New Uri("http://mschannel9.vo.msecnd.net/o9/mix/09/wmv/key02.wmv", UriKind.Absolute)

        ' The entries go into the external playlist rather than the player, so the player holds
        ' nothing until a selection is made.
        externalPlaylist.Items.Add(item1)
        externalPlaylist.Items.Add(item2)
    End Sub

    Private Sub externalPlaylist_SelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs)
        ' A deselection leaves nothing to play, so the player keeps its current item.
        If Me.externalPlaylist.SelectedItem Is Nothing Then Return

        ' Clearing first keeps the player's list to the single selected entry instead of piling up
        ' past selections.
        mediaPlayer.Items.Clear()

        ' The player's list gets its own RadMediaItem, copied field by field from the selected
        ' MyMediaItem.
        Dim radMedia As New RadMediaItem()
        radMedia.Title = TryCast(Me.externalPlaylist.SelectedItem, MyMediaItem).Title
        radMedia.Source = TryCast(Me.externalPlaylist.SelectedItem, MyMediaItem).Source
        mediaPlayer.Items.Add(radMedia)

        mediaPlayer.CurrentItem = radMedia
    End Sub
End Class

''' <summary>
''' Plain title-and-source holder that the selection handler reads.
''' </summary>
Public Class MyMediaItem
    Public Property Title() As String
    Public Property Source() As Uri
End Class
