' Stand-in for System.Design's ByteViewer, whose Mono build throws NotImplementedException from
' OnLayout. It keeps the full name the main form's designer uses and shows the bytes it is given as
' a hex dump: the offset, sixteen bytes in hex and their characters on each line.
Imports System.Text

Namespace System.ComponentModel.Design

    Public Class ByteViewer
        Inherits TableLayoutPanel

        Private ReadOnly dump As New TextBox With {
            .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical,
            .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9.0!)}

        Public Sub New()
            Controls.Add(dump)
        End Sub

        Public Sub SetBytes(ByVal bytes() As Byte)
            Dim sb As New StringBuilder
            For offset As Integer = 0 To bytes.Length - 1 Step 16
                Dim count As Integer = Math.Min(16, bytes.Length - offset)
                sb.Append(offset.ToString("X8")).Append("  ")
                For i As Integer = 0 To 15
                    sb.Append(If(i < count, bytes(offset + i).ToString("X2") & " ", "   "))
                Next
                sb.Append(" ")
                For i As Integer = 0 To count - 1
                    Dim b As Byte = bytes(offset + i)
                    sb.Append(If(b >= 32 AndAlso b < 127, Convert.ToChar(b), "."c))
                Next
                sb.Append(Environment.NewLine)
            Next
            dump.Text = sb.ToString()
        End Sub

    End Class

End Namespace
