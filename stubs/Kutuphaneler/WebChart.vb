' Stand-in for the WebChart charting library (WebChart namespace): a chart engine that draws the
' pie charts of its collection into a bitmap with System.Drawing (slices in proportion to the
' values, data labels and legend as set).
Imports System.Drawing.Drawing2D

Namespace Global.WebChart

    Public Enum GridLines
        None = 0
        Horizontal = 1
        Vertical = 2
        Both = 3
    End Enum

    Public Enum LegendPosition
        Left = 0
        Top = 1
        Right = 2
        Bottom = 3
    End Enum

    ''' <summary>Where a pie's data label goes: in the middle of the slice, near its edge, or outside the pie.</summary>
    Public Enum DataLabelPosition
        Center = 0
        InsideEnd = 1
        Outside = 2
    End Enum

    Public Class ChartPoint
        Public Property XValue As String
        Public Property YValue As Single

        Public Sub New(ByVal XValue As String, ByVal YValue As Single)
            Me.XValue = XValue
            Me.YValue = YValue
        End Sub
    End Class

    Public Class ChartPointCollection
        Inherits List(Of ChartPoint)

        Public Overloads Function Add(ByVal Nokta As ChartPoint) As Integer
            MyBase.Add(Nokta)
            Return Count - 1
        End Function
    End Class

    Public Class ChartDataLabels
        Public Property Visible As Boolean
        Public Property ShowValue As Boolean
        Public Property ShowXTitle As Boolean
        Public Property ShowZeroValues As Boolean = True
        Public Property Font As New Font("Tahoma", 8)
        Public Property ForeColor As Color = Color.Black
        Public Property Position As DataLabelPosition
    End Class

    Public Class PieChart
        Public ReadOnly Property Data As ChartPointCollection
        Public ReadOnly Property DataLabels As New ChartDataLabels
        Public Property ShowLegend As Boolean = True
        Public Property Explosion As Integer

        Public Sub New(ByVal Data As ChartPointCollection)
            Me.Data = Data
        End Sub
    End Class

    Public Class ChartCollection
        Inherits List(Of PieChart)

        Public Sub New(ByVal Motor As ChartEngine)
        End Sub
    End Class

    Public Class ChartLegend
        Public Property Position As LegendPosition = LegendPosition.Right
        Public Property Font As New Font("Tahoma", 9)
    End Class

    Public Class ChartInterior
        Public Property Color As Color = Color.White
    End Class

    Public Class ChartEngine
        Public Property Size As Size = New Size(300, 300)
        Public Property Charts As ChartCollection
        Public Property GridLines As GridLines
        Public Property HasChartLegend As Boolean = True
        Public ReadOnly Property Legend As New ChartLegend
        Public ReadOnly Property Background As New ChartInterior

        Private Shared ReadOnly Renkler() As Color = {Color.SteelBlue, Color.IndianRed, Color.Goldenrod, Color.SeaGreen, Color.MediumPurple,
                                                      Color.DarkOrange, Color.CadetBlue, Color.Olive, Color.Sienna, Color.SlateGray}

        Public Function GetBitmap() As Bitmap
            Dim Resim As New Bitmap(Math.Max(1, Size.Width), Math.Max(1, Size.Height))
            Using Çizim As Graphics = Graphics.FromImage(Resim)
                Çizim.SmoothingMode = SmoothingMode.AntiAlias
                Çizim.Clear(Background.Color)
                If Charts IsNot Nothing Then
                    For Each Pasta As PieChart In Charts
                        PastaÇiz(Çizim, Pasta)
                    Next
                End If
            End Using
            Return Resim
        End Function

        Private Sub PastaÇiz(ByVal Çizim As Graphics, ByVal Pasta As PieChart)
            Dim Noktalar As List(Of ChartPoint) = Pasta.Data.FindAll(Function(n) n.YValue > 0)
            Dim Toplam As Single = Noktalar.Sum(Function(n) n.YValue)
            Dim Alan As New RectangleF(0, 0, Size.Width, Size.Height)

            ' The legend takes a strip beside, above or below the pie.
            If HasChartLegend AndAlso Pasta.ShowLegend AndAlso Pasta.Data.Count > 0 Then
                Dim SatırBoyu As Single = Legend.Font.GetHeight(Çizim) + 4
                Dim Genişlik As Single = Pasta.Data.Max(Function(n) Çizim.MeasureString(n.XValue & ": " & n.YValue.ToString, Legend.Font).Width) + SatırBoyu + 8
                Dim Lejant As RectangleF
                Select Case Legend.Position
                    Case LegendPosition.Left
                        Lejant = New RectangleF(0, 0, Genişlik, Alan.Height) : Alan = New RectangleF(Genişlik, 0, Alan.Width - Genişlik, Alan.Height)
                    Case LegendPosition.Top
                        Lejant = New RectangleF(0, 0, Alan.Width, SatırBoyu * Pasta.Data.Count) : Alan = New RectangleF(0, Lejant.Height, Alan.Width, Alan.Height - Lejant.Height)
                    Case LegendPosition.Bottom
                        Lejant = New RectangleF(0, Alan.Height - SatırBoyu * Pasta.Data.Count, Alan.Width, SatırBoyu * Pasta.Data.Count) : Alan.Height -= Lejant.Height
                    Case Else
                        Lejant = New RectangleF(Alan.Width - Genişlik, 0, Genişlik, Alan.Height) : Alan.Width -= Genişlik
                End Select
                For i As Integer = 0 To Pasta.Data.Count - 1
                    Dim y As Single = Lejant.Top + 4 + i * SatırBoyu
                    Using Fırça As New SolidBrush(Renkler(i Mod Renkler.Length))
                        Çizim.FillRectangle(Fırça, Lejant.Left + 4, y, SatırBoyu - 6, SatırBoyu - 6)
                    End Using
                    Çizim.DrawString(Pasta.Data(i).XValue & ": " & Pasta.Data(i).YValue.ToString, Legend.Font, Brushes.Black, Lejant.Left + SatırBoyu + 2, y - 2)
                Next
            End If
            If Toplam <= 0 Then Exit Sub

            Dim Kenar As Single = Math.Max(10, Math.Min(Alan.Width, Alan.Height) - 2 * Pasta.Explosion - If(Pasta.DataLabels.Position = DataLabelPosition.Outside, 4 * Pasta.DataLabels.Font.GetHeight(Çizim), 8))
            Dim Merkez As New PointF(Alan.Left + Alan.Width / 2, Alan.Top + Alan.Height / 2)
            Dim Açı As Single = -90
            For Each Nokta As ChartPoint In Noktalar
                Dim Dilim As Single = 360 * Nokta.YValue / Toplam
                Dim Orta As Double = (Açı + Dilim / 2) * Math.PI / 180
                Dim Kayma As New PointF(CSng(Math.Cos(Orta) * Pasta.Explosion), CSng(Math.Sin(Orta) * Pasta.Explosion))
                Dim Daire As New RectangleF(Merkez.X - Kenar / 2 + Kayma.X, Merkez.Y - Kenar / 2 + Kayma.Y, Kenar, Kenar)
                Using Fırça As New SolidBrush(Renkler(Pasta.Data.IndexOf(Nokta) Mod Renkler.Length))
                    If Dilim >= 360 Then Çizim.FillEllipse(Fırça, Daire) Else Çizim.FillPie(Fırça, Daire.X, Daire.Y, Daire.Width, Daire.Height, Açı, Dilim)
                End Using
                Açı += Dilim
            Next

            If Not Pasta.DataLabels.Visible Then Exit Sub
            Açı = -90
            For Each Nokta As ChartPoint In Pasta.Data
                Dim Dilim As Single = If(Toplam > 0, 360 * Math.Max(0, Nokta.YValue) / Toplam, 0)
                If Nokta.YValue <> 0 OrElse Pasta.DataLabels.ShowZeroValues Then
                    Dim Etiket As String = If(Pasta.DataLabels.ShowXTitle, Nokta.XValue, "") &
                                           If(Pasta.DataLabels.ShowValue, If(Pasta.DataLabels.ShowXTitle, " ", "") & Nokta.YValue.ToString, "")
                    If Etiket.Trim = "" Then Etiket = Nokta.YValue.ToString
                    Dim Uzaklık As Single = Kenar / 2 * CSng(Choose(Pasta.DataLabels.Position + 1, 0.55, 0.8, 1.15)) + Pasta.Explosion
                    Dim Orta As Double = (Açı + Dilim / 2) * Math.PI / 180
                    Dim Ölçü As SizeF = Çizim.MeasureString(Etiket, Pasta.DataLabels.Font)
                    Using Fırça As New SolidBrush(Pasta.DataLabels.ForeColor)
                        Çizim.DrawString(Etiket, Pasta.DataLabels.Font, Fırça, Merkez.X + CSng(Math.Cos(Orta)) * Uzaklık - Ölçü.Width / 2,
                                         Merkez.Y + CSng(Math.Sin(Orta)) * Uzaklık - Ölçü.Height / 2)
                    End Using
                End If
                Açı += Dilim
            Next
        End Sub
    End Class

End Namespace
