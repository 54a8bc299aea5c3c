' Sustituto de svg2pdf.jar, el conversor (Java) al que exTopo pasa el esquema exportado. Aquí no
' hay Java ni conversor: este programa no dibuja el SVG. Lee su tamaño (viewBox, o width y height)
' y escribe en la carpeta actual, junto al SVG, el archivo pedido:
'   svg2pdf "nombre" pdf 1        -> nombre.pdf: una página de ese tamaño con el nombre del SVG.
'   svg2pdf "nombre" png "ancho"  -> nombre.png: una imagen en blanco de ese ancho (y el alto en
'                                    proporción) con el nombre del SVG.
' Sale con 1 (y un mensaje) si faltan argumentos o no existe nombre.svg.
Imports System.IO
Imports System.Globalization
Imports System.Xml.Linq

Module Programa

    Function Main(ByVal args() As String) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("Uso: svg2pdf nombre pdf|png escala|ancho")
            Return 1
        End If
        Dim nombre As String = args(0).Trim(""""c)
        Dim svg As String = nombre & ".svg"
        If Not File.Exists(svg) Then
            Console.Error.WriteLine("No existe " & Path.GetFullPath(svg))
            Return 1
        End If
        Dim ancho, alto As Double
        Tamanyo(XDocument.Load(svg).Root, ancho, alto)
        Select Case args(1).ToLowerInvariant()
            Case "pdf"
                EscribePdf(nombre & ".pdf", ancho, alto, Path.GetFileName(svg))
            Case "png"
                Dim pixeles As Integer = CInt(Double.Parse(args(2).Trim(""""c), CultureInfo.InvariantCulture))
                EscribePng(nombre & ".png", pixeles, CInt(Math.Max(1, pixeles * alto / ancho)), Path.GetFileName(svg))
            Case Else
                Console.Error.WriteLine("Formato desconocido: " & args(1))
                Return 1
        End Select
        Return 0
    End Function

    ''' <summary>Ancho y alto del dibujo: los del viewBox, o width y height; 100 si no hay.</summary>
    Sub Tamanyo(ByVal raiz As XElement, ByRef ancho As Double, ByRef alto As Double)
        ancho = 100 : alto = 100
        Dim caja As String = CStr(raiz.Attribute("viewBox"))
        If caja IsNot Nothing Then
            Dim v() As String = caja.Split({" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
            ancho = Double.Parse(v(2), CultureInfo.InvariantCulture)
            alto = Double.Parse(v(3), CultureInfo.InvariantCulture)
        ElseIf raiz.Attribute("width") IsNot Nothing AndAlso raiz.Attribute("height") IsNot Nothing Then
            ancho = Double.Parse(CStr(raiz.Attribute("width")), CultureInfo.InvariantCulture)
            alto = Double.Parse(CStr(raiz.Attribute("height")), CultureInfo.InvariantCulture)
        End If
        If ancho <= 0 Then ancho = 100
        If alto <= 0 Then alto = 100
    End Sub

    ''' <summary>PDF 1.4 de una página (ancho x alto puntos) con un texto.</summary>
    Sub EscribePdf(ByVal archivo As String, ByVal ancho As Double, ByVal alto As Double, ByVal texto As String)
        Dim ci As CultureInfo = CultureInfo.InvariantCulture
        Dim contenido As String = String.Format(ci, "BT /F1 10 Tf 10 {0} Td ({1}) Tj ET", alto - 20, texto.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)"))
        Dim objetos As New List(Of String) From {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            String.Format(ci, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>", ancho, alto),
            "<< /Length " & contenido.Length & " >>" & vbLf & "stream" & vbLf & contenido & vbLf & "endstream",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>"}
        Dim pdf As New Text.StringBuilder("%PDF-1.4" & vbLf)
        Dim posiciones As New List(Of Integer)
        For i As Integer = 0 To objetos.Count - 1
            posiciones.Add(pdf.Length)
            pdf.Append(i + 1).Append(" 0 obj" & vbLf).Append(objetos(i)).Append(vbLf & "endobj" & vbLf)
        Next
        Dim xref As Integer = pdf.Length
        pdf.Append("xref" & vbLf & "0 " & (objetos.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each p As Integer In posiciones
            pdf.Append(p.ToString("0000000000")).Append(" 00000 n " & vbLf)
        Next
        pdf.Append("trailer" & vbLf & "<< /Size " & (objetos.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        File.WriteAllText(archivo, pdf.ToString(), Text.Encoding.ASCII)
    End Sub

    ''' <summary>PNG en blanco de ancho x alto píxeles con un texto.</summary>
    Sub EscribePng(ByVal archivo As String, ByVal ancho As Integer, ByVal alto As Integer, ByVal texto As String)
        Using imagen As New Drawing.Bitmap(ancho, alto)
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(imagen)
                g.Clear(Drawing.Color.White)
                Using letra As New Drawing.Font("Arial", 10)
                    g.DrawString(texto, letra, Drawing.Brushes.Black, 4, 4)
                End Using
            End Using
            imagen.Save(archivo, Drawing.Imaging.ImageFormat.Png)
        End Using
    End Sub

End Module
