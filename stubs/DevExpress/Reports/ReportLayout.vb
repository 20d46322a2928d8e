' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (reports): the layout file that XtraReport.FromFile reads and XtraReport.SaveLayout writes.

Imports System.Xml.Linq
Imports DevExpress.Utils

Namespace DevExpress.XtraReports.UI

    ''' <summary>A report layout (.repx) is plain XML, sizes in hundredths of an inch:
    ''' &lt;Report Name PageWidth PageHeight Margins="left,right,top,bottom" DataMember FilterString&gt;
    '''   &lt;DataSource Name ConnectionName&gt; &lt;Query Name&gt;SELECT …&lt;/Query&gt; … &lt;/DataSource&gt;
    '''   &lt;Band Kind="TopMargin|ReportHeader|PageHeader|Detail|ReportFooter|BottomMargin" Height&gt;
    '''     &lt;Label|PageInfo|Line|PictureBox|BarCode|Chart|Panel Name Location="x,y" Size="w,h" Padding="l,r,t,b"
    '''       Font ForeColor BackColor TextAlignment Text Format PageInfo LineDirection LineStyle
    '''       Field FieldFormat Summary Image/&gt; (a Panel holds controls)
    '''   &lt;/Band&gt; …
    ''' Field binds the Text (a picture's Image) to a column of the query's rows, formatted by FieldFormat
    ''' (e.g. "{0:n2}"); Summary (Sum, Count, Avg, Max, Min) makes it that summary over all rows; a Text may hold
    ''' [Column] placeholders; ConnectionName names the application setting with the connection string.</summary>
    Friend Module ReportLayout
        Private ReadOnly Kinds As New Dictionary(Of String, Type) From {
            {"Label", GetType(XRLabel)}, {"PageInfo", GetType(XRPageInfo)}, {"Line", GetType(XRLine)}, {"PictureBox", GetType(XRPictureBox)},
            {"BarCode", GetType(XRBarCode)}, {"Chart", GetType(XRChart)}, {"Panel", GetType(XRPanel)}}
        Private ReadOnly BandKinds As New Dictionary(Of String, Type) From {
            {"TopMargin", GetType(TopMarginBand)}, {"ReportHeader", GetType(ReportHeaderBand)}, {"PageHeader", GetType(PageHeaderBand)},
            {"Detail", GetType(DetailBand)}, {"ReportFooter", GetType(ReportFooterBand)}, {"BottomMargin", GetType(BottomMarginBand)}}
        ' Properties written as their type converter writes them.
        Private ReadOnly Plain As String() = {"Name", "Font", "ForeColor", "BackColor", "TextAlignment", "Text", "Format", "PageInfo", "LineDirection", "LineStyle"}

        ''' <summary>
        ''' Only the XML form described above is read, so a .repx file saved by DevExpress itself
        ''' cannot be loaded here, unlike XtraReport.FromFile in DevExpress, which reads the layouts
        ''' DevExpress writes.
        ''' </summary>
        Function Read(path As String) As XtraReport
            Dim x = XElement.Load(path.Replace("\"c, IO.Path.DirectorySeparatorChar))
            Dim m = Numbers(If(x.@Margins, "100,100,100,100"))
            Dim r As New XtraReport() With {.Name = If(x.@Name, ""), .DataMember = If(x.@DataMember, ""), .FilterString = If(x.@FilterString, ""),
                .PageWidth = CInt(If(x.@PageWidth, "850")), .PageHeight = CInt(If(x.@PageHeight, "1100")),
                .Margins = New System.Drawing.Printing.Margins(CInt(m(0)), CInt(m(1)), CInt(m(2)), CInt(m(3)))}
            Dim ds = x.Element("DataSource")
            If ds IsNot Nothing Then
                Dim sql As New DataAccess.Sql.SqlDataSource() With {.Name = If(ds.@Name, ""), .ConnectionName = ds.@ConnectionName}
                For Each q In ds.Elements("Query")
                    sql.Queries.Add(New DataAccess.Sql.CustomSqlQuery() With {.Name = q.@Name, .Sql = q.Value.Trim()})
                Next
                r.DataSource = sql
            End If
            For Each b In x.Elements("Band")
                Dim band = CType(Activator.CreateInstance(BandKinds(b.@Kind)), Band)
                band.HeightF = Numbers(If(b.@Height, "0"))(0)
                band.Controls.AddRange(ReadControls(b))
                r.Bands.Add(band)
            Next
            Return r
        End Function

        Private Function ReadControls(parent As XElement) As XRControl()
            Return parent.Elements().Where(Function(e) Kinds.ContainsKey(e.Name.LocalName)).Select(AddressOf ReadControl).ToArray()
        End Function

        Private Function ReadControl(e As XElement) As XRControl
            Dim c = CType(Activator.CreateInstance(Kinds(e.Name.LocalName)), XRControl)
            For Each a In e.Attributes()
                Dim n = If(a.Name.LocalName = "Location" OrElse a.Name.LocalName = "Size" OrElse a.Name.LocalName = "Padding", Numbers(a.Value), Nothing)
                Select Case a.Name.LocalName
                    Case "Location" : c.LocationFloat = New PointFloat(n(0), n(1))
                    Case "Size" : c.SizeF = New SizeF(n(0), n(1))
                    Case "Padding" : c.Padding = New XtraPrinting.PaddingInfo(CInt(n(0)), CInt(n(1)), CInt(n(2)), CInt(n(3)), 100)
                    Case "Field" : c.DataBindings.Add(New XRBinding(If(TypeOf c Is XRPictureBox, "Image", "Text"), Nothing, a.Value, If(e.@FieldFormat, "")))
                    Case "FieldFormat"
                    Case "Summary"
                        CType(c, XRLabel).Summary.Func = CType([Enum].Parse(GetType(SummaryFunc), a.Value), SummaryFunc)
                        CType(c, XRLabel).Summary.Running = SummaryRunning.Report
                    Case "Image" : CType(c, XRPictureBox).Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String(a.Value)))
                    Case Else
                        Dim p = c.GetType().GetProperty(a.Name.LocalName)
                        p.SetValue(c, TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(a.Value))
                End Select
            Next
            If TypeOf c Is XRPanel Then CType(c, XRPanel).Controls.AddRange(ReadControls(e))
            Return c
        End Function

        Sub Write(r As XtraReport, path As String)
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Dim x As New XElement("Report", New XAttribute("Name", r.Name), New XAttribute("PageWidth", r.PageWidth), New XAttribute("PageHeight", r.PageHeight),
                New XAttribute("Margins", String.Join(",", r.Margins.Left, r.Margins.Right, r.Margins.Top, r.Margins.Bottom)))
            If r.DataMember <> "" Then x.Add(New XAttribute("DataMember", r.DataMember))
            If r.FilterString <> "" Then x.Add(New XAttribute("FilterString", r.FilterString))
            Dim sql = TryCast(r.DataSource, DataAccess.Sql.SqlDataSource)
            If sql IsNot Nothing Then
                Dim ds As New XElement("DataSource", New XAttribute("Name", sql.Name), New XAttribute("ConnectionName", If(sql.ConnectionName, "")))
                For Each q In sql.Queries
                    ds.Add(New XElement("Query", New XAttribute("Name", q.Name), New XCData(q.CommandText())))
                Next
                x.Add(ds)
            End If
            For Each band In r.Bands
                Dim kind = BandKinds.First(Function(k) k.Value.IsInstanceOfType(band)).Key
                x.Add(New XElement("Band", New XAttribute("Kind", kind), New XAttribute("Height", band.HeightF.ToString(inv)), band.Controls.Select(AddressOf WriteControl)))
            Next
            x.Save(path.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Sub

        Private Function WriteControl(c As XRControl) As XElement
            Dim kind = Kinds.Last(Function(k) k.Value.IsInstanceOfType(c))
            Dim fresh = Activator.CreateInstance(kind.Value)
            Dim e As New XElement(kind.Key, New XAttribute("Location", Join(c.LocationFloat.X, c.LocationFloat.Y)), New XAttribute("Size", Join(c.SizeF.Width, c.SizeF.Height)),
                New XAttribute("Padding", Join(c.Padding.Left, c.Padding.Right, c.Padding.Top, c.Padding.Bottom)))
            For Each name In Plain
                Dim p = c.GetType().GetProperty(name)
                If p Is Nothing Then Continue For
                Dim converter = TypeDescriptor.GetConverter(p.PropertyType)
                Dim value = converter.ConvertToInvariantString(If(name = "Text" AndAlso TypeOf c Is XRLabel, CType(c, XRLabel).DesignText, p.GetValue(c)))
                If value <> converter.ConvertToInvariantString(p.GetValue(fresh)) Then e.Add(New XAttribute(name, value))
            Next
            Dim b = c.DataBindings.FirstOrDefault()
            If b IsNot Nothing Then
                e.Add(New XAttribute("Field", b.DataMember))
                If b.FormatString <> "" Then e.Add(New XAttribute("FieldFormat", b.FormatString))
            End If
            If TypeOf c Is XRLabel AndAlso CType(c, XRLabel).Summary.Running <> SummaryRunning.None Then e.Add(New XAttribute("Summary", CType(c, XRLabel).Summary.Func.ToString()))
            If TypeOf c Is XRPictureBox AndAlso CType(c, XRPictureBox).Image IsNot Nothing AndAlso b Is Nothing Then
                Using ms As New IO.MemoryStream()
                    CType(c, XRPictureBox).Image.Save(ms, Imaging.ImageFormat.Png)
                    e.Add(New XAttribute("Image", Convert.ToBase64String(ms.ToArray())))
                End Using
            End If
            If TypeOf c Is XRPanel Then e.Add(CType(c, XRPanel).Controls.Select(AddressOf WriteControl))
            Return e
        End Function

        Private Function Join(ParamArray values As Single()) As String
            Return String.Join(",", values.Select(Function(f) f.ToString(Globalization.CultureInfo.InvariantCulture)))
        End Function

        Private Function Numbers(text As String) As Single()
            Return text.Split(","c).Select(Function(v) Single.Parse(v.Trim(), Globalization.CultureInfo.InvariantCulture)).ToArray()
        End Function
    End Module

End Namespace
