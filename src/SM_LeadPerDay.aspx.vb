' Shows, in a paged grid, the leads for one chosen day, limited to the head-office code held in
' session. On first load both date boxes are set from a date string the server supplies, and then
' the grid is filled. On every postback the client scripts are registered again and the grid is
' rebuilt, so paging and searches always re-query. FillRepeater builds the SQL where-clause text
' and passes it to LeadeSearch.
Imports System.Data
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Imports Cylaza.Sysatro.CAS.Domain
Public Class SM_LeadPerDay
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    Dim _genFun As GenFunction = New GenFunction()
#Region "Function"
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not IsPostBack Then

                Dim objBillRefundBll As BillRefundBLL = New BillRefundBLL()
                Dim stringDate As String = objBillRefundBll.GetDate()
                Dim currentDate As DateTime
                ' Both date boxes start as the server date, parsed and then re-written as
                ' dd/MM/yyyy.
                _genFun.ConvertToDate(stringDate, currentDate, "dd/MM/yyyy")
                txtRegDate.Value = _genFun.GetDateString(currentDate, "dd/MM/yyyy")
                txtFdate.Value = _genFun.GetDateString(currentDate, "dd/MM/yyyy")
                FillRepeater()
            Else

                ' The grid is refilled on every postback, so it is already bound before any
                ' control event handler runs.
                _genFun.RunScript(Me, "DateFunction();SetBack();SetPagination()", False)
                FillRepeater()

            End If
            _genFun.RunScript(Me, "SetDatatable();", False)
            _genFun.CheckSession()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Load has already refilled the grid on this postback, so this runs the query a second time,
    ''' after the event.
    ''' </summary>
    Protected Sub btnSearchDate_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchDate.ServerClick
        FillRepeater()
    End Sub
    Protected Sub grdPatients_PageIndexChanging(ByVal sender As Object, ByVal e As GridViewPageEventArgs) Handles grdPatients.PageIndexChanging
        ' The new index must be set before rebinding, or DataBind shows the old page.
        grdPatients.PageIndex = e.NewPageIndex
        FillRepeater()
    End Sub

#End Region

#Region "Local Function"

    Private Sub FillRepeater()
        Dim aLeadBll As LeadManagementBLL = New LeadManagementBLL()
        Dim whereClause As String = ""
        Dim aTable As DataTable = New DataTable()
        Dim datefrom As DateTime
        Try
            ' Quotes are stripped and the cleaned text is written back to the box before parsing.
            ' An unparsable date stops here, and the grid keeps whatever it was last bound to.
            txtFdate.Value = txtFdate.Value.Replace("'", "").Trim()
            If Not _genFun.ConvertToDate(txtFdate.Value.Trim(), datefrom, "dd/MM/yyyy") Then
                _genFun.RunScript(Me, "ShowError('Warning','Invalid from date');", True)
                txtFdate.Focus()
                Exit Sub
            End If

            ' Single quotes in the session code are doubled so they stay inside the SQL literal.
            ' With no code in session, the filter compares against an empty string.
            whereClause = " MKLEAD.LDC_MHCODE ='" & Convert.ToString(IIf(Session("HoCode") <> Nothing, Session("HoCode"), "")).Replace("'", "''") & "'"

            If txtFdate.Value <> "" Then
                ' Invariant culture fixes the digits and separators whatever the server culture
                ' is. A day D becomes D 00:00:00 through D 23:59:59, which covers the whole day.
                whereClause = whereClause + " and MKLEAD.LDD_DATE between to_date('" + datefrom.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture) + " 00:00:00',  'dd/MM/yyyy hh24:mi:ss')"
                whereClause = whereClause + " and to_date('" + datefrom.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture) + " 23:59:59',  'dd/MM/yyyy hh24:mi:ss')  "
            End If
            aTable = aLeadBll.LeadeSearch(whereClause)
            If Not IsNothing(aTable) AndAlso aTable.Rows.Count > 0 Then
                grdPatients.DataSource = aTable
                grdPatients.DataBind()
                DivNoData.Visible = False
            Else
                ' The empty table, not Nothing: Mono's GridView draws no header row for a Nothing source.
                grdPatients.DataSource = aTable
                grdPatients.DataBind()
                _genFun.RunScript(Me, "$('#DivNoData').show();", True)
                DivNoData.Visible = True
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFun.RunScript(Me, "ShowError('Error','Failed to load list ');", True)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' A DBNull value gives an empty string; any other value is cast to Date and formatted as
    ''' dd/MM/yyyy.
    ''' </summary>
    Protected Function DateNullCheck(ByVal ObjDate As Object) As String
        If IsDBNull(ObjDate) Then
            DateNullCheck = ""
        Else
            DateNullCheck = _genFun.GetDateString(CType(ObjDate, Date), "dd/MM/yyyy")
        End If
    End Function

#End Region
End Class
