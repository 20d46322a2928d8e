Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports NPOI.XSSF.UserModel

''' <summary>
''' The GSTR-1 return of a month from the company's sale invoices, in the sections
''' frmGSTR_1_Summary shows: B2B (customers with a GST Tin), B2C large (inter-state invoices above
''' 2.5 lakh to customers without one), B2C small (the other B2C supplies) and HSN-wise. "Json"
''' writes the return's JSON (with the turnover frmTurnOver asked); "Excel" writes a workbook, or a
''' CSV file when EditRecordInvoiceID is "csv".
''' </summary>
Public Class frmGSTR_1_Json
    ''' <summary>
    ''' The month name as passed in: the query matches it as a prefix of the stored month, and the
    ''' JSON period parses it as a full English month name.
    ''' </summary>
    Dim XMonth As String
    Dim XYear As Integer
    ''' <summary>
    ''' "Json" selects the JSON return. Any other value writes the workbook or the CSV file.
    ''' </summary>
    Dim XKind As String
    ' Place of supply: the state code, the first two digits of a GSTIN of that state.
    Shared ReadOnly StateCodes As Dictionary(Of String, String) = ("01 Jammu and Kashmir;02 Himachal Pradesh;03 Punjab;04 Chandigarh;05 Uttarakhand;06 Haryana;07 Delhi;08 Rajasthan;09 Uttar Pradesh;10 Bihar;11 Sikkim;12 Arunachal Pradesh;13 Nagaland;14 Manipur;15 Mizoram;16 Tripura;17 Meghalaya;18 Assam;19 West Bengal;20 Jharkhand;21 Odisha;22 Chhattisgarh;23 Madhya Pradesh;24 Gujarat;26 Dadra and Nagar Haveli and Daman and Diu;27 Maharashtra;29 Karnataka;30 Goa;31 Lakshadweep;32 Kerala;33 Tamil Nadu;34 Puducherry;35 Andaman and Nicobar Islands;36 Telangana;37 Andhra Pradesh;38 Ladakh").Split(";"c).ToDictionary(Function(s) s.Substring(3), Function(s) s.Substring(0, 2), StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' This order is the DataTable's column order and the order of values in each Rows.Add.
    ''' Section, at index 0, is left out of the workbook sheets but kept in the CSV file.
    ''' </summary>
    Shared ReadOnly Columns As String() = {"Section", "GSTIN/UIN", "Invoice Number", "Invoice Date", "Invoice Value", "Place Of Supply", "Supply Type", "HSN/SAC", "Description", "UQC", "Quantity", "Rate", "Taxable Value", "IGST", "CGST", "SGST", "Cess", "Total Value"}

    Sub New(ByVal month As String, year As Integer, kind As String)
        XMonth = month
        XYear = year
        XKind = kind
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LabelControl1.Text = "GSTR-1 " & month & " " & year.ToString
    End Sub

    Private Sub frmGSTR_1_Json_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' This is the same three-way choice Export makes, so the extension matches the format
        ' written: Json gives .json; otherwise "csv" in EditRecordInvoiceID gives .csv and any
        ' other value gives .xlsx.
        Dim extension = If(XKind = "Json", ".json", If(EditRecordInvoiceID = "csv", ".csv", ".xlsx"))
        Dim saving As String = SaveFile(extension, "GSTR-1 - " & XMonth & " " & XYear.ToString)
        ' An empty path skips the export, and the form still closes below.
        If saving <> "" Then
            Try
                Export(saving)
                alert(Me, "GSTR-1 Exported !", "GSTR-1 has been saved succesfully to the location.")
            Catch ex As Exception
                ErrorMessage(ex)
            End Try
        End If
        ' The form closes in every case, whether the export succeeded, failed or was skipped, so
        ' each opening runs one export from Shown.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the return to the file, in the form this screen was opened for.
    ''' </summary>
    Public Sub Export(path As String)
        ' The query runs once here, and every format is built from the same row list.
        Dim rows = Lines()
        If XKind = "Json" Then
            File.WriteAllText(path, Json(rows).ToString(Formatting.Indented))
        ElseIf EditRecordInvoiceID = "csv" Then
            ' Each value is quoted, with inner quotes doubled, and written in invariant culture,
            ' so 1234.5 stays "1234.5" and a"b becomes "a""b". The Section column is kept so one
            ' file holds all four sections.
            File.WriteAllLines(path, {String.Join(",", Columns)}.Concat(rows.Select(Function(r) String.Join(",", r.ItemArray.Select(Function(v) """" & Convert.ToString(v, CultureInfo.InvariantCulture).Replace("""", """""") & """")))))
        Else
            Dim book As New XSSFWorkbook()
            ' One sheet is made per section, named by the same codes the rows carry in their
            ' Section column.
            For Each section In {"b2b", "b2cl", "b2cs", "hsn"}
                Dim sheet = book.CreateSheet(section)
                Dim header = sheet.CreateRow(0)
                ' c starts at 1 to drop Section, so Columns(c) goes to cell c - 1.
                For c = 1 To Columns.Length - 1
                    header.CreateCell(c - 1).SetCellValue(Columns(c))
                Next
                For Each r In rows.Where(Function(x) x("Section") = section)
                    ' The header is row 0, so LastRowNum + 1 appends each row after the last one
                    ' written.
                    Dim row = sheet.CreateRow(sheet.LastRowNum + 1)
                    For c = 1 To Columns.Length - 1
                        ' Double columns become numeric cells, and the rest are written as text.
                        If TypeOf r(c) Is Double Then row.CreateCell(c - 1).SetCellValue(CDbl(r(c))) Else row.CreateCell(c - 1).SetCellValue(r(c).ToString)
                    Next
                Next
            Next
            Using fs As New FileStream(path, FileMode.Create)
                book.Write(fs)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' One row per invoice item of the month, with its section and place of supply; the HSN
    ''' section repeats every item under its HSN/SAC code.
    ''' </summary>
    Function Lines() As List(Of DataRow)
        Dim items As New DataTable
        ' The LEFT JOIN keeps invoices with no matching business, and their GST Tin and State read
        ' as empty strings below. ORDER BY keeps each invoice's items together and in item order.
        Using cmd As New SqlCommand("SELECT s.[Invoice ID], s.[Invoice Date], s.[Grand Total], b.[GST Tin], b.[State], i.[HSN/SAC], i.[Description], i.[mesure], i.[Quantity], i.[IGST], i.[CGST], i.[SGST], i.[Taxable Values], i.[IGST Amt.], i.[CGST Amt.], i.[SGST Amt.], i.[CESS Amt.], i.[Total Amt.] " &
                                    "FROM [Sale Invoice] s INNER JOIN [Sale Invoice Item List] i ON i.[Invoice Code] = s.[id] LEFT OUTER JOIN [Business] b ON b.[id] = s.[Business Name] " &
                                    "WHERE s.[Company Code] = @ccode AND s.[Year] = @year AND s.[Month] LIKE @month ORDER BY s.[id], i.[id]", New SqlConnection(My.Settings.MitaTixConnectionString))
            cmd.Parameters.AddWithValue("@ccode", _CompanyCode)
            cmd.Parameters.AddWithValue("@year", XYear)
            ' The month is matched as a prefix, so an empty month matches every month of the year.
            cmd.Parameters.AddWithValue("@month", XMonth & "%")
            ' The adapter opens and closes the connection itself for Fill.
            Call New SqlDataAdapter(cmd).Fill(items)
        End Using
        Dim table As New DataTable
        For Each c In Columns
            ' Columns from Quantity (index 10) onward, and Invoice Value, are Double so they sum
            ' and export as numbers. The rest are strings.
            table.Columns.Add(c, If(Array.IndexOf(Columns, c) >= 10 Or c = "Invoice Value", GetType(Double), GetType(String)))
        Next
        ' The result keeps rows in query order, and the table only supplies their schema.
        Dim result As New List(Of DataRow)
        For Each i As DataRow In items.Rows
            Dim gstin = i("GST Tin").ToString.Trim
            Dim state = i("State").ToString
            ' The comparison ignores case. An empty State, as for an invoice without a business,
            ' counts as inter-state unless the company state is empty too.
            Dim inter = Not String.Equals(state, _CompanyState, StringComparison.OrdinalIgnoreCase)
            ' Place of supply comes from the customer GSTIN, then the state name through
            ' StateCodes, then the company GSTIN. For example, "27AAA…" gives "27", no GSTIN with
            ' state "karnataka" gives "29", and an unknown state gives the company's own code.
            Dim pos = If(gstin.Length >= 2, gstin.Substring(0, 2), If(StateCodes.ContainsKey(state), StateCodes(state), Strings.Left(_CompanyGSTTin, 2)))
            ' Grand Total and the business are per invoice, so every item of an invoice lands in
            ' the same section. With no GSTIN, an inter-state invoice totalling 300000 goes to
            ' b2cl, and the same invoice within the state goes to b2cs.
            Dim section = If(gstin <> "", "b2b", If(inter And N(i("Grand Total")) > 250000, "b2cl", "b2cs"))
            ' A positive IGST rate is taken as the rate; otherwise the two halves are added, so
            ' CGST 9 and SGST 9 give 18.
            Dim rate = If(N(i("IGST")) > 0, N(i("IGST")), N(i("CGST")) + N(i("SGST")))
            ' Each item is added twice, once under its section and once under "hsn", which is why
            ' the HSN section covers all items.
            For Each s In {section, "hsn"}
                ' Values go in Columns order. A blank mesure becomes "NOS", and other units are
                ' upper-cased.
                result.Add(table.Rows.Add(s, gstin, i("Invoice ID"), CDate(i("Invoice Date")).ToString("dd-MM-yyyy"), N(i("Grand Total")), pos, If(inter, "INTER", "INTRA"), i("HSN/SAC").ToString, i("Description").ToString, If(i("mesure").ToString = "", "NOS", i("mesure").ToString.ToUpper),
                                          N(i("Quantity")), rate, N(i("Taxable Values")), N(i("IGST Amt.")), N(i("CGST Amt.")), N(i("SGST Amt.")), N(i("CESS Amt.")), N(i("Total Amt."))))
            Next
        Next
        Return result
    End Function

    Shared Function N(value As Object) As Double
        ' DBNull counts as 0. Other values are rounded to two places with Math.Round's default
        ' midpoint-to-even rounding.
        Return If(IsDBNull(value), 0, Math.Round(Convert.ToDouble(value), 2))
    End Function

    ''' <summary>
    ''' The return in the JSON of the GST offline tool: invoices under their customer (b2b) or
    ''' place of supply (b2cl) with their items summed per rate, b2cs summed per supply type, place
    ''' and rate, and hsn summed per code.
    ''' </summary>
    Function Json(rows As List(Of DataRow)) As JObject
        ' This adds the already rounded values and rounds the total again to two places.
        Dim sum = Function(g As IEnumerable(Of DataRow), col As String) Math.Round(g.Sum(Function(r) CDbl(r(col))), 2)
        ' It groups one invoice's rows by rate and numbers the groups from 1 by position, so items
        ' at 18, 18 and 5 give num 1 with rt 18 and num 2 with rt 5.
        Dim itemsOf = Function(inv As IEnumerable(Of DataRow)) New JArray(inv.GroupBy(Function(r) CDbl(r("Rate"))).Select(Function(g, n) New JObject(
            New JProperty("num", n + 1), New JProperty("itm_det", New JObject(New JProperty("rt", g.Key), New JProperty("txval", sum(g, "Taxable Value")), New JProperty("iamt", sum(g, "IGST")), New JProperty("camt", sum(g, "CGST")), New JProperty("samt", sum(g, "SGST")), New JProperty("csamt", sum(g, "Cess")))))))
        ' Date, value and place of supply are read from the first row of each invoice. All its
        ' rows carry the same values, since they come from one invoice row.
        Dim invoicesOf = Function(sec As IEnumerable(Of DataRow), b2b As Boolean) New JArray(sec.GroupBy(Function(r) r("Invoice Number").ToString).Select(Function(inv)
                                                                                                                              Dim o As New JObject(New JProperty("inum", inv.Key), New JProperty("idt", inv.First()("Invoice Date")), New JProperty("val", CDbl(inv.First()("Invoice Value"))), New JProperty("pos", inv.First()("Place Of Supply")))
                                                                                                                              ' In a single-line If, both statements after Then
                                                                                                                              ' are conditional, so only b2b invoices get rchrg
                                                                                                                              ' and inv_typ.
                                                                                                                              If b2b Then o.Add("rchrg", "N") : o.Add("inv_typ", "R")
                                                                                                                              o.Add("itms", itemsOf(inv))
                                                                                                                              Return o
                                                                                                                          End Function))
        Dim ofSection = Function(s As String) rows.Where(Function(r) r("Section") = s)
        ' fp is the two-digit month then the year: "March" with 2024 gives "032024", and an empty
        ' month gives just "2024". b2b groups by customer GSTIN, b2cl by place of supply, and b2cs
        ' by a key such as "INTER|29|18" of supply type, place and rate. hsn groups by code, with
        ' description and unit from the group's first row.
        Return New JObject(
            New JProperty("gstin", _CompanyGSTTin),
            New JProperty("fp", If(XMonth = "", "", DateTime.ParseExact(XMonth, "MMMM", CultureInfo.InvariantCulture).Month.ToString("00")) & XYear.ToString),
            New JProperty("gt", _CompanyAnualTurnOver),
            New JProperty("cur_gt", _companyQuartlyTurnOver),
            New JProperty("b2b", New JArray(ofSection("b2b").GroupBy(Function(r) r("GSTIN/UIN").ToString).Select(Function(g) New JObject(New JProperty("ctin", g.Key), New JProperty("inv", invoicesOf(g, True)))))),
            New JProperty("b2cl", New JArray(ofSection("b2cl").GroupBy(Function(r) r("Place Of Supply").ToString).Select(Function(g) New JObject(New JProperty("pos", g.Key), New JProperty("inv", invoicesOf(g, False)))))),
            New JProperty("b2cs", New JArray(ofSection("b2cs").GroupBy(Function(r) r("Supply Type") & "|" & r("Place Of Supply") & "|" & CDbl(r("Rate")).ToString(CultureInfo.InvariantCulture)).Select(Function(g) New JObject(
                New JProperty("sply_ty", g.First()("Supply Type")), New JProperty("pos", g.First()("Place Of Supply")), New JProperty("typ", "OE"), New JProperty("rt", CDbl(g.First()("Rate"))),
                New JProperty("txval", sum(g, "Taxable Value")), New JProperty("iamt", sum(g, "IGST")), New JProperty("camt", sum(g, "CGST")), New JProperty("samt", sum(g, "SGST")), New JProperty("csamt", sum(g, "Cess")))))),
            New JProperty("hsn", New JObject(New JProperty("data", New JArray(ofSection("hsn").GroupBy(Function(r) r("HSN/SAC").ToString).Select(Function(g, n) New JObject(
                New JProperty("num", n + 1), New JProperty("hsn_sc", g.Key), New JProperty("desc", g.First()("Description")), New JProperty("uqc", g.First()("UQC")), New JProperty("qty", sum(g, "Quantity")),
                New JProperty("val", sum(g, "Total Value")), New JProperty("txval", sum(g, "Taxable Value")), New JProperty("iamt", sum(g, "IGST")), New JProperty("camt", sum(g, "CGST")), New JProperty("samt", sum(g, "SGST")), New JProperty("csamt", sum(g, "Cess")))))))))
    End Function
End Class
