' Stand-in for the third-party MenuImage component (Chris.Beckett.MenuImageLib), which no package
' registry serves. It is not that component: it holds only what IPKeeper calls, and draws each
' owner-drawn MenuItem given to SetMenuImage with the ImageList image at its index and its text,
' or a separator line for the item whose text is "-".
Public Class MenuImage
    Inherits Component

    Private ImageIndexes As New Hashtable

    Public Sub New(ByVal Container As IContainer)
        MyBase.New()
        Container.Add(Me)
    End Sub

    Public Property ImageList As ImageList

    Public Sub SetMenuImage(ByVal Item As MenuItem, ByVal Index As String)
        If Not ImageIndexes.ContainsKey(Item) Then
            AddHandler Item.MeasureItem, AddressOf MeasureMenuItem
            AddHandler Item.DrawItem, AddressOf DrawMenuItem
        End If
        ImageIndexes(Item) = Index
    End Sub

    Private Sub MeasureMenuItem(ByVal sender As Object, ByVal e As MeasureItemEventArgs)
        Dim Item As MenuItem = CType(sender, MenuItem)
        If Item.Text = "-" Then
            e.ItemHeight = 8
            Exit Sub
        End If
        Dim TextSize As SizeF = e.Graphics.MeasureString(Item.Text, SystemInformation.MenuFont)
        e.ItemWidth = 28 + CInt(TextSize.Width)
        e.ItemHeight = Math.Max(20, CInt(TextSize.Height) + 4)
    End Sub

    Private Sub DrawMenuItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
        Dim Item As MenuItem = CType(sender, MenuItem)
        Dim Bounds As Rectangle = e.Bounds
        Dim Selected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
        e.Graphics.FillRectangle(If(Selected, SystemBrushes.Highlight, SystemBrushes.Menu), Bounds)
        If Item.Text = "-" Then
            Dim Middle As Integer = Bounds.Top + Bounds.Height \ 2
            e.Graphics.DrawLine(SystemPens.ControlDark, Bounds.Left + 2, Middle, Bounds.Right - 2, Middle)
            Exit Sub
        End If
        Dim Index As String = CStr(ImageIndexes(Item))
        If Index IsNot Nothing AndAlso ImageList IsNot Nothing Then
            ImageList.Draw(e.Graphics, Bounds.Left + 2, Bounds.Top + (Bounds.Height - ImageList.ImageSize.Height) \ 2, CInt(Index))
        End If
        Dim TextTop As Single = Bounds.Top + (Bounds.Height - e.Graphics.MeasureString(Item.Text, SystemInformation.MenuFont).Height) / 2
        e.Graphics.DrawString(Item.Text, SystemInformation.MenuFont, If(Selected, SystemBrushes.HighlightText, SystemBrushes.MenuText), Bounds.Left + 24, TextTop)
    End Sub

End Class
