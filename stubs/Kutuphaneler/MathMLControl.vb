' Stand-in for the MathMLControl formula editor (MathMLControl.MathMLControl): the formula is
' typed as text into the control, and MC_export2Image draws that text as a picture.
Namespace Global.MathMLControl

    Public Class MathMLControl
        Inherits UserControl

        Private ReadOnly Yazı As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .Font = New Font("Times New Roman", 16)}

        Public Sub New()
            Controls.Add(Yazı)
        End Sub

        ''' <summary>Starts a new, empty formula.</summary>
        Public Sub MC_new(ByVal Yeni As Boolean)
            Yazı.Clear()
        End Sub

        ''' <summary>The formula's text drawn in black on white at the given font size.</summary>
        Public Function MC_export2Image(ByVal Boyut As Single) As Image
            Using Yazıtipi As New Font(Yazı.Font.FontFamily, Math.Max(1, Boyut))
                Dim Ölçü As Size = TextRenderer.MeasureText(If(Yazı.Text = "", " ", Yazı.Text), Yazıtipi)
                Dim Resim As New Bitmap(Math.Max(1, Ölçü.Width), Math.Max(1, Ölçü.Height))
                Using Çizim As Graphics = Graphics.FromImage(Resim)
                    Çizim.Clear(Color.White)
                    Çizim.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Çizim.DrawString(Yazı.Text, Yazıtipi, Brushes.Black, 0, 0)
                End Using
                Return Resim
            End Using
        End Function
    End Class

End Namespace
