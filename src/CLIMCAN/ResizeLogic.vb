''' <summary>
''' Scales the controls of a panel with the panel. GetLocation records the panel's size, font size and controls'
''' bounds as designed; ResizeControls scales those bounds to the panel's present size, and SetFontSize is the
''' font size for that scale, 0 while nothing is recorded or the panel is too small for a font.
''' </summary>
Public Module ResizeLogic

    Private Class Design
        Public Size As Size
        Public FontSize As Single
        Public Bounds As New Dictionary(Of Control, Rectangle)
    End Class

    Private ReadOnly designs As New Dictionary(Of Control, Design)
    Private fontSize As Integer

    Public Sub GetLocation(ByVal panel As Control)
        Dim d As New Design With {.Size = panel.Size, .FontSize = panel.Font.Size}
        For Each c As Control In panel.Controls
            d.Bounds.Add(c, c.Bounds)
        Next
        If Not designs.ContainsKey(panel) Then
            AddHandler panel.Disposed, Sub() designs.Remove(panel)
        End If
        designs(panel) = d
    End Sub

    Public Sub ResizeControls(ByVal panel As Control)
        Dim d As Design = Nothing
        fontSize = 0
        ' A panel with no area (a minimised window) is left as it is, so that it scales back when restored.
        If Not designs.TryGetValue(panel, d) OrElse panel.Width = 0 OrElse panel.Height = 0 Then
            Exit Sub
        End If

        Dim sx As Single = panel.Width / d.Size.Width
        Dim sy As Single = panel.Height / d.Size.Height
        fontSize = CInt(Fix(d.FontSize * Math.Min(sx, sy)))

        For Each designed As KeyValuePair(Of Control, Rectangle) In d.Bounds
            Dim r As Rectangle = designed.Value
            designed.Key.Bounds = New Rectangle(CInt(r.X * sx), CInt(r.Y * sy), CInt(r.Width * sx), CInt(r.Height * sy))
        Next
    End Sub

    Public Function SetFontSize() As Integer
        Return fontSize
    End Function

End Module
