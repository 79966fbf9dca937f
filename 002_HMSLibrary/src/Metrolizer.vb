' Turns the module list into WPF tiles, giving superusers every module and other users only those
' they may view. All tiles go into one WrapPanel held by the instance, which is appended to the
' caller's StackPanel after the last tile.
Imports System.Windows
Imports System.Windows.Controls
Imports System.IO
Imports System.Windows.Media.Imaging

Public Class Metrolizer

    Private wrapPanelX As Double = 0
    Private tileWrapPanel As New WrapPanel With {
        .Orientation = Orientation.Vertical, .Margin = New Thickness(0, 0, 20, 0), .Height = 232}
    Public Sub DisplayTiles(ByRef metroStackPanel As StackPanel, ModulesList As List(Of ModulePermissions), IsSuperUser As Boolean)
        Dim IconsPathsList As List(Of ModuleInfo)
        If Not IsSuperUser Then
            IconsPathsList = (New IconsAndPaths).GetIconsAndPaths(ModulesList)
        Else
            IconsPathsList = (New IconsAndPaths).GetIconsAndPaths
        End If
        For Each icon As ModuleInfo In IconsPathsList
            AddTiles(icon, metroStackPanel)
        Next
        metroStackPanel.Children.Add(tileWrapPanel)
    End Sub
    Private Sub AddTiles(mi As ModuleInfo, ByRef metroStackPanel As StackPanel)
        Dim tile As New Tile()
        If Not String.IsNullOrEmpty(mi.tileIconPath) Then
            Dim bitmap As BitmapImage = New BitmapImage()
            ' A relative path such as Images/x.png resolves against the current directory, and a
            ' missing file throws and stops the remaining tiles. Freeze below makes the finished
            ' bitmap read-only.
            Dim imageBytes As Byte() = File.ReadAllBytes(mi.tileIconPath)
            Dim imageBytesStream As MemoryStream = New MemoryStream(imageBytes)

            bitmap.BeginInit()
            bitmap.StreamSource = imageBytesStream
            bitmap.EndInit()
            bitmap.Freeze()

            tile.TileIcon.Source = bitmap
        End If
        tile.TileTxtBlck.Text = mi.ModuleTitle
        tile.Margin = New Thickness(0, 0, 6, 6)
        tileWrapPanel.Children.Add(tile)
    End Sub

    Private Sub WrapPanelLocation(letter As String, tileWrapPanel As WrapPanel)
        If QuickJumper.WrapPanelDi.Count = 0 Then
            QuickJumper.WrapPanelDi.Add(letter, 0)
        Else
            QuickJumper.WrapPanelDi.Add(letter, wrapPanelX)
        End If

        If tileWrapPanel.Children.Count <= 2 Then
            wrapPanelX += 134

        Else
            ' / yields a Double, so Ceiling rounds up: 5 children give c = 3 and a width of 3*110
            ' + 3*6 + 18 = 366.
            Dim c As Double = Math.Ceiling(tileWrapPanel.Children.Count / 2)
            Dim width As Double = (c * 110) + (c * 6) + 18
            wrapPanelX += width
        End If
    End Sub
End Class
