' Stand-in for the RichTextBox ActiveX control (RICHTX32.OCX, AxRichTextLib.AxRichTextBox): a
' Windows Forms RichTextBox with the ActiveX names for the members the program uses.
Namespace Global.AxRichTextLib

    Public Class AxRichTextBox
        Inherits RichTextBox
        Implements ComponentModel.ISupportInitialize

        Public Property OcxState As AxHost.State

        ''' <summary>The content as RTF; text that is not RTF is taken as plain text.</summary>
        Public Property TextRTF As String
            Get
                Return MonoRtf.Onar(Rtf)
            End Get
            Set(ByVal value As String)
                If value IsNot Nothing AndAlso value.StartsWith("{\rtf") Then Rtf = MonoRtf.Onar(value) Else Text = value
            End Set
        End Property

        Public Property SelStart As Integer
            Get
                Return SelectionStart
            End Get
            Set(ByVal value As Integer)
                SelectionStart = value
            End Set
        End Property

        Public Property SelLength As Integer
            Get
                Return SelectionLength
            End Get
            Set(ByVal value As Integer)
                SelectionLength = value
            End Set
        End Property

        Public Property SelFontSize As Single
            Get
                Return If(SelectionFont Is Nothing, 0, SelectionFont.SizeInPoints)
            End Get
            Set(ByVal value As Single)
                SeçimeUygula(Function(f) New Font(f.FontFamily, value, f.Style))
            End Set
        End Property

        Public Property SelFontName As String
            Get
                Return If(SelectionFont Is Nothing, "", SelectionFont.Name)
            End Get
            Set(ByVal value As String)
                SeçimeUygula(Function(f) New Font(value, f.SizeInPoints, f.Style))
            End Set
        End Property

        ''' <summary>Changes the font of each run of the selection, keeping the runs' other font settings.</summary>
        Private Sub SeçimeUygula(ByVal Yeni As Func(Of Font, Font))
            Dim Baş As Integer = SelectionStart, Uzunluk As Integer = SelectionLength
            ' Mono's SelectionLength can count one past the end of the text.
            Dim Son As Integer = Math.Min(Baş + Uzunluk, TextLength)
            If Son <= Baş Then
                SelectionFont = Yeni(If(SelectionFont, Font))
                Exit Sub
            End If
            Dim i As Integer = Baş
            While i < Son
                Me.Select(i, 1)
                Dim Eski As Font = If(SelectionFont, Font)
                Dim j As Integer = i + 1
                While j < Son
                    Me.Select(j, 1)
                    If Not Eski.Equals(SelectionFont) Then Exit While
                    j += 1
                End While
                Me.Select(i, j - i)
                SelectionFont = Yeni(Eski)
                i = j
            End While
            Me.Select(Baş, Son - Baş)
        End Sub

        ''' <summary>Starts dragging the selected content, as the ActiveX control's OLEDrag does.</summary>
        Public Sub OLEDrag()
            If SelectionLength > 0 Then DoDragDrop(SelectedRtf, DragDropEffects.Copy)
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Mono's RichTextBox writes a character above U+00FF as \' and its whole hex code (\'15F for
    ''' "ş"), which no RTF reader, Mono's included, reads back. Onar turns such codes into \uN?.
    ''' A two-digit code (\'FC) stays; of three or four hex digits, three are taken when they give a
    ''' Latin letter (U+0100 to U+024F), as the Turkish letters are.
    ''' </summary>
    Friend Module MonoRtf
        Friend Function Onar(ByVal Rtf As String) As String
            Return System.Text.RegularExpressions.Regex.Replace(Rtf, "\\'([0-9A-F]{3,4})",
                Function(m)
                    Dim Kod As String = m.Groups(1).Value
                    If Convert.ToInt32(Kod.Substring(0, 2), 16) >= &H80 Then Return m.Value
                    Dim Üç As Integer = Convert.ToInt32(Kod.Substring(0, 3), 16)
                    If Kod.Length = 3 OrElse Üç <= &H24F Then Return "\u" & Üç.ToString & "?" & Kod.Substring(3)
                    Return "\u" & Convert.ToInt16(Kod, 16).ToString & "?"
                End Function)
        End Function
    End Module

End Namespace
