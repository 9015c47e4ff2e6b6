' Stand-in for DevExpress: the types of DevExpress.XtraReports.UI that the program uses (reports kept as bands and controls, laid out and written as PDF).
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace DevExpress.XtraReports.UI

    ''' <summary>A report element: the layout keeps its position, size, text and bindings.</summary>
    Public Class XRControl
        Inherits Component

        Public Event BeforePrint As CancelEventHandler

        Public Property Name As String
        Public Overridable Property Text As String
        Public Property Tag As Object
        Public Property TextFormatString As String
        Public Property Visible As Boolean = True
        Public Property BackColor As Color
        Public Property Font As DevExpress.Drawing.DXFont
        Public Property LocationF As PointF
        Public Property SizeF As SizeF
        Public ReadOnly Property Controls As New List(Of XRControl)
        Public ReadOnly Property DataBindings As New XRBindingCollection
        Public ReadOnly Property ExpressionBindings As New List(Of ExpressionBinding)
        Public ReadOnly Property StylePriority As New StylePriority
        Friend Peso As Double = 1
        Friend Alineacion As String = ""
        Friend TipoLetra As String = ""

        Public Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property

        Protected Friend Sub OnBeforePrint(e As CancelEventArgs)
            RaiseEvent BeforePrint(Me, e)
        End Sub
    End Class

    Public Class XRBinding
        ''' <summary>
        ''' The dataSource argument is dropped, whereas a DevExpress binding keeps it; here every
        ''' bound value is read from the report's own DataSource, row by row, through Valor.
        ''' </summary>
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, Optional formatString As String = "")
            Me.PropertyName = propertyName
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub

        Public Property PropertyName As String
        Public Property DataMember As String
        Public Property FormatString As String
    End Class

    Public Class XRBindingCollection
        Inherits List(Of XRBinding)
    End Class

    Public Class ExpressionBinding
        Public Sub New(eventName As String, propertyName As String, expression As String)
            Me.EventName = eventName
            Me.PropertyName = propertyName
            Me.Expression = expression
        End Sub

        Public Property EventName As String
        Public Property PropertyName As String
        Public Property Expression As String
    End Class

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    Public Class EditOptions
        Public Property Enabled As Boolean
        Public Property EditorName As String
    End Class

    Partial Public Class XRLabel
        Inherits XRControl

        Public ReadOnly Property EditOptions As New EditOptions
    End Class

    Public Class XRTable
        Inherits XRControl
    End Class

    Public Class XRTableRow
        Inherits XRControl
    End Class

    Public Class XRTableCell
        Inherits XRControl
    End Class

    Public Class XRPanel
        Inherits XRControl
    End Class

    Partial Public Class XRSubreport
        Inherits XRControl

        Public Property ReportSource As XtraReport
    End Class

    Partial Public Class Band
        Inherits XRControl
    End Class

    Public Class MultiColumn
        Public Property Mode As MultiColumnMode
    End Class

    Public Class BandScripts
        Public Property OnBeforePrint As String
    End Class

    Partial Public Class DetailBand
        Inherits Band

        ''' <summary>
        ''' MultiColumn is kept only: detail rows are always laid out in a single column, while
        ''' DevExpress splits the detail band into columns by this mode.
        ''' </summary>
        Public ReadOnly Property MultiColumn As New MultiColumn
        Public ReadOnly Property Scripts As New BandScripts
    End Class

    Partial Public Class TopMarginBand
        Inherits Band
    End Class

    Partial Public Class BottomMarginBand
        Inherits Band
    End Class

    Partial Public Class ReportHeaderBand
        Inherits Band
    End Class

    Partial Public Class ReportFooterBand
        Inherits Band
    End Class

    Partial Public Class PageHeaderBand
        Inherits Band
    End Class

    Partial Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band
    End Class

    Public Class GroupFooterBand
        Inherits Band
    End Class

    Public Class BandCollection
        Inherits List(Of Band)
    End Class

    Public Enum MultiColumnMode
        [None]
        UseColumnCount
        UseColumnWidth
    End Enum

    Public Enum PromptBoolean
        [Default]
        [True]
        [False]
    End Enum

    ''' <summary>A report: bands of controls over the rows of its data source. The layout of a .repx is read and written as XML.</summary>
    Partial Public Class XtraReport
        Inherits Band
        Implements ISupportInitialize

        Private layoutOriginal As String
        Private margenIzquierdo As Single = 30
        Private filaActual As DataRow

        Public ReadOnly Property Bands As New BandCollection
        Private _dataSource As Object
        Public Property DataMember As String
        ''' <summary>
        ''' Margins set here take no part in the layout: the left edge comes from the Margins
        ''' attribute of a loaded layout (30 otherwise), and the top and bottom come from the margin
        ''' bands' heights, while DevExpress places the page content by this property.
        ''' </summary>
        Public Property Margins As DevExpress.Drawing.DXMargins
        Public Property PageWidth As Integer = 850
        Public Property PageHeight As Integer = 1100
        ''' <summary>
        ''' PaperKind is kept only, and the page size comes from PageWidth and PageHeight alone,
        ''' while in DevExpress the paper kind sets the page size.
        ''' </summary>
        Public Property PaperKind As DevExpress.Drawing.Printing.DXPaperKind
        Public Property ScriptLanguage As ScriptLanguage
        ''' <summary>
        ''' ScriptsSource, like the detail band's scripts, is never run here, while DevExpress runs
        ''' report scripts as it builds the document.
        ''' </summary>
        Public Property ScriptsSource As String
        Public Property Version As String

        ' A new data source lays the document out again.
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                maquetaHecha = Nothing
            End Set
        End Property

        Public ReadOnly Property Report As XtraReport
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return Filas().Count
            End Get
        End Property

        Public Function GetCurrentColumnValue(columnName As String) As Object
            Dim fila As DataRow = If(filaActual, Filas().FirstOrDefault())
            Return Valor(fila, columnName)
        End Function

#Region "Layout"
        Public Sub LoadLayout(fileName As String)
            LoadLayout(New MemoryStream(File.ReadAllBytes(fileName)))
        End Sub

        ''' <summary>Reads an XML layout: the root has PageWidth, PageHeight, Margins (left, right, top, bottom) and DataMember; its Bands hold items with ControlType (TopMarginBand, ReportHeaderBand, PageHeaderBand, DetailBand, ReportFooterBand, PageFooterBand,
        ''' BottomMarginBand...) whose Controls hold XRLabel, XRTable (Rows, Cells), XRPanel and XRSubreport items with Name, Text, Tag, TextFormatString, TextAlignment, Font,
        ''' LocationFloat, SizeF, Weight, and ExpressionBindings (Expression) or DataBindings (DataMember, FormatString).</summary>
        Public Sub LoadLayout(stream As Stream)
            maquetaHecha = Nothing
            Using lector As New StreamReader(stream)
                layoutOriginal = lector.ReadToEnd().Trim()
            End Using
            Dim raiz As XElement = XElement.Parse(layoutOriginal)
            Bands.Clear()
            LeerAtributos(Me, raiz)
            DataMember = CStr(raiz.Attribute("DataMember"))
            If raiz.Attribute("PageWidth") IsNot Nothing Then PageWidth = CInt(raiz.Attribute("PageWidth"))
            If raiz.Attribute("PageHeight") IsNot Nothing Then PageHeight = CInt(raiz.Attribute("PageHeight"))
            Dim margenes As Single() = Numeros(CStr(raiz.Attribute("Margins")))
            If margenes.Length = 4 Then margenIzquierdo = margenes(0)
            For Each banda In Hijos(raiz.Element("Bands"))
                Bands.Add(DirectCast(banda, Band))
            Next
        End Sub

        Public Sub SaveLayout(fileName As String)
            Using fichero As FileStream = File.Create(fileName)
                SaveLayout(fichero)
            End Using
        End Sub

        Public Sub SaveLayout(stream As Stream)
            ' Once a layout has been loaded, its text is written back unchanged, so bands or
            ' controls changed in code afterwards are not saved; DevExpress serializes the report
            ' as it stands.
            Dim texto As String = If(layoutOriginal, New XElement("XtraReportsLayoutSerializer", New XAttribute("Name", If(Name, "")), New XAttribute("PageWidth", PageWidth), New XAttribute("PageHeight", PageHeight),
                New XElement("Bands", Bands.Select(Function(b, i) Escribir(b, "Item" & (i + 1)))), If(String.IsNullOrEmpty(DataMember), Nothing, New XAttribute("DataMember", DataMember))).ToString())
            Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(texto)
            stream.Write(bytes, 0, bytes.Length)
        End Sub

        Private Shared Function Escribir(control As XRControl, etiqueta As String) As XElement
            Dim nodo As New XElement(etiqueta, New XAttribute("ControlType", control.GetType().Name), New XAttribute("Name", If(control.Name, "")))
            If control.Text IsNot Nothing Then nodo.Add(New XAttribute("Text", control.Text))
            If Not String.IsNullOrEmpty(control.TextFormatString) Then nodo.Add(New XAttribute("TextFormatString", control.TextFormatString))
            nodo.Add(New XAttribute("LocationFloat", String.Format(CultureInfo.InvariantCulture, "{0},{1}", control.LocationF.X, control.LocationF.Y)))
            nodo.Add(New XAttribute("SizeF", String.Format(CultureInfo.InvariantCulture, "{0},{1}", control.SizeF.Width, control.SizeF.Height)))
            If control.ExpressionBindings.Count > 0 Then nodo.Add(New XElement("ExpressionBindings", control.ExpressionBindings.Select(Function(x, i) New XElement("Item" & (i + 1), New XAttribute("EventName", x.EventName), New XAttribute("PropertyName", x.PropertyName), New XAttribute("Expression", x.Expression)))))
            If control.Controls.Count > 0 Then nodo.Add(New XElement("Controls", control.Controls.Select(Function(c, i) Escribir(c, "Item" & (i + 1)))))
            Return nodo
        End Function

        ' Every element with a ControlType under the given node, as the control of that type (a plain XRControl when the type is unknown).
        Private Shared Function Hijos(nodo As XElement) As List(Of XRControl)
            Dim lista As New List(Of XRControl)
            If nodo Is Nothing Then Return lista
            For Each elemento In nodo.Elements().Where(Function(x) x.Attribute("ControlType") IsNot Nothing)
                Dim nombreTipo As String = CStr(elemento.Attribute("ControlType")).Split(","c)(0).Trim()
                nombreTipo = nombreTipo.Substring(nombreTipo.LastIndexOf("."c) + 1)
                Dim tipo As Type = GetType(XRControl).Assembly.GetType("DevExpress.XtraReports.UI." & nombreTipo)
                If tipo Is Nothing OrElse Not GetType(XRControl).IsAssignableFrom(tipo) Then tipo = If(nombreTipo.EndsWith("Band"), GetType(Band), GetType(XRControl))
                Dim control As XRControl = DirectCast(Activator.CreateInstance(tipo), XRControl)
                LeerAtributos(control, elemento)
                For Each hijo In elemento.Elements().Where(Function(x) x.Name.LocalName <> "ExpressionBindings" AndAlso x.Name.LocalName <> "DataBindings")
                    control.Controls.AddRange(Hijos(hijo).ToArray())
                Next
                lista.Add(control)
            Next
            Return lista
        End Function

        Private Shared Sub LeerAtributos(control As XRControl, nodo As XElement)
            Dim a = Function(nombre As String) CStr(nodo.Attribute(nombre))
            control.Name = a("Name")
            control.Text = a("Text")
            control.Tag = a("Tag")
            control.TextFormatString = a("TextFormatString")
            control.Alineacion = If(a("TextAlignment"), "")
            control.TipoLetra = If(a("Font"), "")
            If a("Visible") IsNot Nothing Then control.Visible = Not String.Equals(a("Visible"), "false", StringComparison.OrdinalIgnoreCase)
            If a("Weight") IsNot Nothing Then control.Peso = Double.Parse(a("Weight"), CultureInfo.InvariantCulture)
            Dim punto As Single() = Numeros(a("LocationFloat"))
            If punto.Length = 2 Then control.LocationF = New PointF(punto(0), punto(1))
            Dim tamaño As Single() = Numeros(a("SizeF"))
            If tamaño.Length = 2 Then control.SizeF = New SizeF(tamaño(0), tamaño(1))
            If a("HeightF") IsNot Nothing Then control.HeightF = Single.Parse(a("HeightF"), CultureInfo.InvariantCulture)
            For Each x In If(nodo.Element("ExpressionBindings")?.Elements(), Enumerable.Empty(Of XElement)())
                control.ExpressionBindings.Add(New ExpressionBinding(CStr(x.Attribute("EventName")), CStr(x.Attribute("PropertyName")), CStr(x.Attribute("Expression"))))
            Next
            For Each x In If(nodo.Element("DataBindings")?.Elements(), Enumerable.Empty(Of XElement)())
                control.DataBindings.Add(New XRBinding(CStr(x.Attribute("PropertyName")), Nothing, CStr(x.Attribute("DataMember")), If(CStr(x.Attribute("FormatString")), "")))
            Next
        End Sub

        Private Shared Function Numeros(texto As String) As Single()
            If String.IsNullOrEmpty(texto) Then Return New Single() {}
            Return texto.Split(","c).Select(Function(n) Single.Parse(n.Trim(), CultureInfo.InvariantCulture)).ToArray()
        End Function
#End Region

#Region "Data"
        Private Function Tabla() As DataTable
            If TypeOf DataSource Is DataTable Then Return DirectCast(DataSource, DataTable)
            If TypeOf DataSource Is DataView Then Return DirectCast(DataSource, DataView).ToTable()
            Dim ds As DataSet = TryCast(DataSource, DataSet)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return Nothing
            If Not String.IsNullOrEmpty(DataMember) AndAlso ds.Tables.Contains(DataMember) Then Return ds.Tables(DataMember)
            Return ds.Tables(0)
        End Function

        Private Function Filas() As List(Of DataRow)
            Dim t As DataTable = Tabla()
            Return If(t Is Nothing, New List(Of DataRow), t.Rows.Cast(Of DataRow)().ToList())
        End Function

        ' A field by its name, or "Table.Field" from the first row of that table of the data set.
        Private Function Valor(fila As DataRow, campo As String) As Object
            If fila Is Nothing OrElse String.IsNullOrEmpty(campo) Then Return Nothing
            If fila.Table.Columns.Contains(campo) Then Return If(IsDBNull(fila(campo)), Nothing, fila(campo))
            Dim partes As String() = campo.Split("."c)
            Dim ds As DataSet = TryCast(DataSource, DataSet)
            If partes.Length > 1 AndAlso ds IsNot Nothing AndAlso ds.Tables.Contains(partes(0)) AndAlso ds.Tables(partes(0)) IsNot fila.Table AndAlso ds.Tables(partes(0)).Rows.Count > 0 Then
                Return Valor(ds.Tables(partes(0)).Rows(0), String.Join(".", partes.Skip(1)))
            End If
            Return If(partes.Length > 1, Valor(fila, String.Join(".", partes.Skip(1))), Nothing)
        End Function

        ' Expressions: [Field], 'text' and their concatenation with +, and Sum([Field]) over all rows.
        Private Function Evaluar(expresion As String, fila As DataRow) As Object
            expresion = expresion.Trim()
            Dim suma As Match = Regex.Match(expresion, "^sum\(\s*\[([^\]]+)\]\s*\)$", RegexOptions.IgnoreCase)
            ' Sum adds up every row of the data source wherever the control sits, so a Sum in a
            ' group footer gives the grand total here.
            If suma.Success Then Return Filas().Sum(Function(f) Val(Convert.ToString(If(Valor(f, suma.Groups(1).Value), 0), CultureInfo.InvariantCulture)))
            ' Other operators and functions are not evaluated: only bracketed fields and quoted
            ' texts are picked out and joined, so [Qty] * 2 gives the text of Qty alone, where
            ' DevExpress would compute the product.
            Dim partes = Regex.Matches(expresion, "\[([^\]]+)\]|'((?:[^']|'')*)'")
            If partes.Count = 1 AndAlso partes(0).Value = expresion AndAlso partes(0).Groups(1).Success Then Return Valor(fila, partes(0).Groups(1).Value)
            Return String.Concat(partes.Cast(Of Match)().Select(Function(m) If(m.Groups(1).Success, Convert.ToString(Valor(fila, m.Groups(1).Value)), m.Groups(2).Value.Replace("''", "'"))))
        End Function

        Private Function Texto(control As XRControl, fila As DataRow) As String
            Dim dato As Object = control.Text
            Dim formato As String = control.TextFormatString
            Dim expresion = control.ExpressionBindings.FirstOrDefault(Function(x) x.PropertyName = "Text")
            Dim enlace = control.DataBindings.FirstOrDefault(Function(x) x.PropertyName = "Text")
            If expresion IsNot Nothing Then
                dato = Evaluar(expresion.Expression, fila)
            ElseIf enlace IsNot Nothing Then
                dato = Valor(fila, enlace.DataMember)
                If Not String.IsNullOrEmpty(enlace.FormatString) Then formato = enlace.FormatString
            End If
            If dato Is Nothing Then Return ""
            If Not String.IsNullOrEmpty(formato) Then
                Try
                    Return String.Format(formato, dato)
                Catch ex As FormatException
                End Try
            End If
            Return Convert.ToString(dato)
        End Function
#End Region

#Region "Document"
        ''' <summary>One text placed on a page, in points from the top left corner.</summary>
        Friend Class Pieza
            Public Pagina As Integer
            Public Caja As RectangleF
            Public Texto As String
            Public Tamaño As Single
            Public Negrita As Boolean
            Public Alineacion As String
        End Class

        Friend Class Maqueta
            Public Piezas As New List(Of Pieza)
            Public Pagina As Integer
            Public Y As Single
            Public Alto As Single
            Public Ancho As Single
            Public Fondo As Single
        End Class

        Private Const Puntos As Single = 0.72F
        Private maquetaHecha As Maqueta

        Public Sub CreateDocument()
            Dim m As New Maqueta With {.Ancho = PageWidth * Puntos, .Alto = PageHeight * Puntos}
            Dim arriba As Band = Bands.FirstOrDefault(Function(b) TypeOf b Is TopMarginBand)
            Dim abajo As Band = Bands.FirstOrDefault(Function(b) TypeOf b Is BottomMarginBand)
            m.Y = If(arriba Is Nothing, 30, arriba.HeightF * Puntos)
            m.Fondo = m.Alto - If(abajo Is Nothing, 30, abajo.HeightF * Puntos)
            Maquetar(m)
            maquetaHecha = m
        End Sub

        Private Sub Maquetar(m As Maqueta)
            Dim e As New CancelEventArgs
            OnBeforePrint(e)
            If e.Cancel Then Return
            Dim registros As List(Of DataRow) = Filas()
            filaActual = registros.FirstOrDefault()
            If Not Bands.Any(Function(b) b.Controls.Count > 0) Then
                Volcar(m, registros)
                Return
            End If
            Dim cabecera As Band = Bands.FirstOrDefault(Function(b) TypeOf b Is PageHeaderBand)
            Dim pie As Band = Bands.FirstOrDefault(Function(b) TypeOf b Is PageFooterBand)
            For Each b In Bands.Where(Function(x) TypeOf x Is ReportHeaderBand)
                Colocar(m, b, filaActual, pie, cabecera)
            Next
            If cabecera IsNot Nothing Then Colocar(m, cabecera, filaActual, pie, cabecera)
            ' Group headers are placed once before all rows and group footers once after them,
            ' with no grouping by any field, whereas DevExpress repeats these bands for each
            ' group.
            For Each b In Bands.Where(Function(x) TypeOf x Is GroupHeaderBand)
                Colocar(m, b, filaActual, pie, cabecera)
            Next
            For Each fila In registros
                filaActual = fila
                For Each b In Bands.Where(Function(x) TypeOf x Is DetailBand)
                    Colocar(m, b, fila, pie, cabecera)
                Next
            Next
            For Each b In Bands.Where(Function(x) TypeOf x Is ReportFooterBand OrElse TypeOf x Is GroupFooterBand OrElse x.GetType() Is GetType(Band))
                Colocar(m, b, filaActual, pie, cabecera)
            Next
            If pie IsNot Nothing Then Poner(m, pie, filaActual, margenIzquierdo * Puntos, m.Fondo - pie.HeightF * Puntos)
        End Sub

        ' Places a band at the current height, after a page break when it does not fit, then the reports of its subreports.
        Private Sub Colocar(m As Maqueta, banda As Band, fila As DataRow, pie As Band, cabecera As Band)
            If Not banda.Visible Then Return
            Dim alto As Single = AltoBanda(banda) * Puntos
            If m.Y + alto > m.Fondo AndAlso m.Y > 0 Then
                If pie IsNot Nothing Then Poner(m, pie, fila, margenIzquierdo * Puntos, m.Fondo - pie.HeightF * Puntos)
                m.Pagina += 1
                m.Y = m.Alto - m.Fondo
                If cabecera IsNot Nothing AndAlso banda IsNot cabecera Then Colocar(m, cabecera, fila, Nothing, Nothing)
            End If
            Poner(m, banda, fila, margenIzquierdo * Puntos, m.Y)
            m.Y += alto
            For Each sub_ In Todos(banda).OfType(Of XRSubreport)().Where(Function(s) s.Visible AndAlso s.ReportSource IsNot Nothing)
                sub_.ReportSource.Maquetar(m)
            Next
        End Sub

        Private Shared Function AltoBanda(banda As Band) As Single
            If banda.HeightF > 0 Then Return banda.HeightF
            Return If(banda.Controls.Count = 0, 0, banda.Controls.Max(Function(c) c.LocationF.Y + c.SizeF.Height))
        End Function

        Private Shared Function Todos(control As XRControl) As IEnumerable(Of XRControl)
            Return control.Controls.SelectMany(Function(c) {c}.Concat(Todos(c)))
        End Function

        ' Puts the texts of a control and its children at x, y (points); table rows stack and cells share the width by weight.
        Private Sub Poner(m As Maqueta, control As XRControl, fila As DataRow, x As Single, y As Single)
            If Not control.Visible Then Return
            Dim caja As New RectangleF(x, y, If(control.SizeF.Width > 0, control.SizeF.Width * Puntos, m.Ancho - x), control.SizeF.Height * Puntos)
            If Not TypeOf control Is Band AndAlso control.Controls.Count = 0 AndAlso Not TypeOf control Is XRSubreport Then
                Dim cadena As String = Texto(control, fila)
                If cadena <> "" Then
                    ' Only the point size and the word Bold in the layout's Font text are used,
                    ' and every text is set in Helvetica (9 pt when no size is found); the Font
                    ' property set in code is ignored, while DevExpress draws the named font.
                    Dim tamaño As Match = Regex.Match(control.TipoLetra, "([0-9.]+)pt")
                    m.Piezas.Add(New Pieza With {.Pagina = m.Pagina, .Caja = caja, .Texto = cadena, .Negrita = control.TipoLetra.Contains("Bold"), .Alineacion = control.Alineacion,
                        .Tamaño = If(tamaño.Success, Single.Parse(tamaño.Groups(1).Value, CultureInfo.InvariantCulture), 9)})
                End If
                Return
            End If
            Dim desplazamiento As Single = 0
            Dim pesoTotal As Double = control.Controls.Sum(Function(c) c.Peso)
            For Each hijo In control.Controls
                If TypeOf control Is XRTable Then
                    Dim alto As Single = If(hijo.SizeF.Height > 0, hijo.SizeF.Height * Puntos, caja.Height / control.Controls.Count)
                    hijo.SizeF = New SizeF(control.SizeF.Width, alto / Puntos)
                    Poner(m, hijo, fila, x, y + desplazamiento)
                    desplazamiento += alto
                ElseIf TypeOf control Is XRTableRow Then
                    Dim ancho As Single = CSng(caja.Width * hijo.Peso / pesoTotal)
                    hijo.SizeF = New SizeF(ancho / Puntos, control.SizeF.Height)
                    Poner(m, hijo, fila, x + desplazamiento, y)
                    desplazamiento += ancho
                Else
                    Poner(m, hijo, fila, x + hijo.LocationF.X * Puntos, y + hijo.LocationF.Y * Puntos)
                End If
            Next
        End Sub

        ' With no layout, the rows of the data source as a table under their column names.
        Private Sub Volcar(m As Maqueta, filas As List(Of DataRow))
            Dim t As DataTable = Tabla()
            If t Is Nothing OrElse t.Columns.Count = 0 Then Return
            Dim ancho As Single = (m.Ancho - 40) / t.Columns.Count
            Dim linea = Sub(textos As IEnumerable(Of String), negrita As Boolean)
                            If m.Y + 12 > m.Fondo Then m.Pagina += 1 : m.Y = m.Alto - m.Fondo
                            Dim i As Integer = 0
                            For Each celda In textos
                                m.Piezas.Add(New Pieza With {.Pagina = m.Pagina, .Caja = New RectangleF(20 + i * ancho, m.Y, ancho - 2, 12), .Texto = celda, .Tamaño = 7, .Negrita = negrita, .Alineacion = ""})
                                i += 1
                            Next
                            m.Y += 12
                        End Sub
            linea(t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName), True)
            For Each fila In filas
                linea(fila.ItemArray.Select(Function(v) Convert.ToString(v)), False)
            Next
        End Sub

        Private Function Documento() As Maqueta
            If maquetaHecha Is Nothing Then CreateDocument()
            Return maquetaHecha
        End Function

        Public Sub ExportToPdf(path As String, Optional options As XtraPrinting.PdfExportOptions = Nothing)
            Using fichero As FileStream = File.Create(path)
                ExportToPdf(fichero, options)
            End Using
        End Sub

        ''' <summary>
        ''' The options argument is ignored, while DevExpress applies the given export options.
        ''' </summary>
        Public Sub ExportToPdf(stream As Stream, Optional options As XtraPrinting.PdfExportOptions = Nothing)
            Dim m As Maqueta = Documento()
            Dim pdf As New iTextSharp.text.Document(New iTextSharp.text.Rectangle(m.Ancho, m.Alto), 0, 0, 0, 0)
            Dim escritor As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(pdf, stream)
            escritor.CloseStream = False
            pdf.Open()
            Dim normal As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA, iTextSharp.text.pdf.BaseFont.CP1252, False)
            Dim negrita As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA_BOLD, iTextSharp.text.pdf.BaseFont.CP1252, False)
            For pagina As Integer = 0 To If(m.Piezas.Count = 0, 0, m.Piezas.Max(Function(p) p.Pagina))
                If pagina > 0 Then pdf.NewPage()
                escritor.PageEmpty = False
                For Each p In m.Piezas.Where(Function(x) x.Pagina = pagina)
                    Dim columna As New iTextSharp.text.pdf.ColumnText(escritor.DirectContent)
                    Dim alineacion As Integer = If(p.Alineacion.Contains("Right"), iTextSharp.text.Element.ALIGN_RIGHT, If(p.Alineacion.Contains("Center"), iTextSharp.text.Element.ALIGN_CENTER, iTextSharp.text.Element.ALIGN_LEFT))
                    Dim fuente As New iTextSharp.text.Font(If(p.Negrita, negrita, normal), p.Tamaño)
                    columna.SetSimpleColumn(New iTextSharp.text.Phrase(p.Texto, fuente), p.Caja.Left, m.Alto - p.Caja.Top - Math.Max(p.Caja.Height, p.Tamaño * 1.3F), p.Caja.Right, m.Alto - p.Caja.Top, p.Tamaño * 1.15F, alineacion)
                    columna.Go()
                Next
            Next
            pdf.Close()
        End Sub

        ' The laid out texts, line by line, page by page.
        Private Function TextoPlano() As String
            Dim m As Maqueta = Documento()
            Return String.Join(vbCrLf, m.Piezas.GroupBy(Function(p) p.Pagina * 100000 + CInt(p.Caja.Top)).OrderBy(Function(g) g.Key).Select(Function(g) String.Join("  ", g.OrderBy(Function(p) p.Caja.Left).Select(Function(p) p.Texto))))
        End Function

        Public Sub ShowPreview()
            Vista().Show()
        End Sub

        Public Sub ShowPreviewDialog()
            Using ventana As Form = Vista()
                ventana.ShowDialog()
            End Using
        End Sub

        ''' <summary>
        ''' The preview is a read-only text box with the laid out texts line by line, not the page
        ''' view that DevExpress opens.
        ''' </summary>
        Private Function Vista() As Form
            Dim ventana As New Form With {.Text = Name, .Width = 900, .Height = 700, .StartPosition = FormStartPosition.CenterScreen}
            ventana.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9), .Text = TextoPlano()})
            Return ventana
        End Function

        ' Printing sends the PDF of the report to the system's printer queue (lp).
        Public Sub Print(Optional printerName As String = "")
            Dim ruta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
            ExportToPdf(ruta)
            Process.Start(New ProcessStartInfo("lp", If(String.IsNullOrEmpty(printerName), "", "-d """ & printerName & """ ") & """" & ruta & """") With {.UseShellExecute = False})?.WaitForExit()
        End Sub

        Public Function PrintDialog() As DialogResult
            Using dialogo As New Windows.Forms.PrintDialog
                Dim resultado As DialogResult = dialogo.ShowDialog()
                If resultado = DialogResult.OK Then Print(dialogo.PrinterSettings.PrinterName)
                Return resultado
            End Using
        End Function
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
