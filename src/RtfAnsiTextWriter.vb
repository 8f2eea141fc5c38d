Imports System.IO
Imports System.Text

Namespace Global.To_Rtf

    ''' <summary>
    ''' Ecrit la note de calcul au format RTF (page de code ANSI 1252). Le texte et la mise en forme
    ''' sont gardés en mémoire; Generate écrit le document complet dans le TextWriter.
    ''' </summary>
    Public Class RtfAnsiTextWriter

        Public Enum Align
            Left
            Center
        End Enum

        Private ReadOnly x_writer As TextWriter
        Private ReadOnly x_font As Font
        Private ReadOnly x_corps As New StringBuilder

        Public Sub New(ByVal writer As TextWriter, ByVal police As Font)
            x_writer = writer
            x_font = police
        End Sub

        Public WriteOnly Property Bold() As Boolean
            Set(ByVal value As Boolean)
                x_corps.Append(If(value, "\b ", "\b0 "))
            End Set
        End Property

        Public WriteOnly Property Underline() As Boolean
            Set(ByVal value As Boolean)
                x_corps.Append(If(value, "\ul ", "\ulnone "))
            End Set
        End Property

        ''' <summary>
        ''' Taille en points; le RTF la compte en demi-points.
        ''' </summary>
        Public WriteOnly Property FontSize() As Integer
            Set(ByVal value As Integer)
                x_corps.Append("\fs" & (value * 2).ToString & " ")
            End Set
        End Property

        Public Sub WriteStartGroup()
            x_corps.Append("{")
        End Sub

        Public Sub WriteEndGroup()
            x_corps.Append("}")
        End Sub

        Public Sub NewParagraph(ByVal alignement As Align)
            x_corps.Append(If(alignement = Align.Center, "\pard\qc ", "\pard\ql "))
        End Sub

        Public Sub NewLine()
            x_corps.Append("\par" & vbCrLf)
        End Sub

        ''' <summary>
        ''' \, { et } sont échappés; tout caractère hors ASCII est écrit en \uN? pour que les accents,
        ''' ° et ² comme θ se lisent dans tout lecteur RTF.
        ''' </summary>
        Public Sub WriteString(ByVal texte As String)
            For Each c As Char In texte
                Select Case c
                    Case "\"c, "{"c, "}"c
                        x_corps.Append("\" & c)
                    Case Else
                        If AscW(c) > 127 Then
                            ' \u prend un entier signé sur 16 bits.
                            x_corps.Append("\u" & (AscW(c) - If(AscW(c) > 32767, 65536, 0)).ToString & "?")
                        Else
                            x_corps.Append(c)
                        End If
                End Select
            Next
        End Sub

        Public Sub Generate()
            x_writer.Write("{\rtf1\ansi\ansicpg1252\deff0\uc1{\fonttbl{\f0\fnil\fcharset0 " & x_font.Name & ";}}" & vbCrLf)
            x_writer.Write("\f0\fs" & CInt(x_font.SizeInPoints * 2).ToString & " ")
            x_writer.Write(x_corps.ToString)
            x_writer.Write("}")
            x_writer.Flush()
        End Sub

    End Class

End Namespace
