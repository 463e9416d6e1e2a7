' Searches claim submission batches and shows them in a grid, using a date range, a batch number,
' a status picked from a dropdown and TPA, insurance and customer codes read from hidden fields.
' The search button handler checks the dates, fetches rows through InsuranceBLL.GetBatchDetails,
' adds a running serial number and binds the grid. Changing the dropdown re-runs the same search,
' and the clear button resets the filters to the current calendar month. Client-side behaviour is
' driven by script blocks that RunScript queues through the ScriptManager on each request.
Imports System.Data
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Data.SqlClient
Imports Cylaza.Mediware.CAS.Domain

Partial Class Insurance_SubmissionClaims
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not IsPostBack Then
        End If
        ' CheckSession sits outside the IsPostBack block, so it runs on the first load and on
        ' every postback.
        Dim objCom As New GenFunction
        objCom.CheckSession()
        RunScript("DatePickerDesign();hide();")

    End Sub

    ''' <summary>
    ''' When addScriptTag is True, the script is wrapped in a jQuery document-ready handler. A block
    ''' registered under a key the page already used is ignored, so the key joins the current second
    ''' with a random number to keep several calls in one request apart.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag = True Then
            Script = "$(document).ready(function() { " + "  " + Script + "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.ServerClick

        Try
            Dim objGen As New GenFunction
            txtInsurance.Value = ""
            Div_TPAName.Value = ""
            grdBatch.DataSource = Nothing

            ' For any day in February of a leap year, fsdate is the 1st and fedate, one month on
            ' less a day, is the 29th.
            Dim fsdate As New Date(Now.Year, Now.Month, 1)

            Dim fedate As Date = fsdate.AddMonths(1).AddDays(-1)

            txtBatchNo.Value = ""

            ' The dd/MM/yyyy format is the same one the search handler parses with ConvertToDate.
            FDate.Value = objGen.GetDateString(fsdate, "dd/MM/yyyy")
            TDate.Value = objGen.GetDateString(fedate, "dd/MM/yyyy")

            grdBatch.DataBind()

        Catch ex As Exception

        End Try

    End Sub

    Protected Sub btnSearch0_DataBinding(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch0.DataBinding

    End Sub

    Protected Sub btnSearch0_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch0.ServerClick
        Try
            Dim MyInsuranceBLL = New Cylaza.Mediware.CAS.Domain.InsuranceBLL()
            Dim objGen As New GenFunction
            Dim TPACode As String = ""
            Dim InsCode As String = ""
            Dim custCode As String = ""
            ' The flags start True, so an empty date field counts as valid, and flag turns False
            ' only when a date is filled in but cannot be parsed.
            Dim boolfromDate, boolToDate, flag As Boolean
            Dim effectiveFromDate, effectiveToDate As Date
            boolfromDate = True
            boolToDate = True
            flag = True
            Dim dt As New DataTable
            TPACode = hidTPACode.Value
            InsCode = hidInsCode.Value
            custCode = hidcustCode.Value
            hidcustomercode.Value = custCode

            ' With both dates empty the search runs with no date range, and with only one filled
            ' it warns and exits. An unparseable date is cleared but does not exit, so flag stays
            ' False, dt stays empty and the no-batches message is shown beside the warning.
            If FDate.Value <> "" Then
                boolfromDate = objGen.ConvertToDate(FDate.Value, effectiveFromDate, "dd/MM/yyyy")
                If boolfromDate = False Then
                    flag = False
                    RunScript("ShowError('Warning','Please enter a valid From date')")
                    FDate.Value = ""
                    FDate.Focus()
                End If

            ElseIf TDate.Value <> "" Then
                RunScript("ShowError('Warning','Please enter From date')")
                FDate.Focus()
                Exit Sub
            End If
            If TDate.Value <> "" Then
                boolToDate = objGen.ConvertToDate(TDate.Value, effectiveToDate, "dd/MM/yyyy")
                If boolToDate = False Then
                    flag = False
                    RunScript("ShowError('Warning','Please enter a valid To date')")
                    TDate.Value = ""
                    TDate.Focus()
                End If
            ElseIf FDate.Value <> "" Then
                RunScript("ShowError('Warning','Please enter To date')")
                TDate.Focus()
                Exit Sub
            End If

            ' This is reached only when both fields still hold parsed dates, since a field that
            ' failed to parse was cleared above.
            If FDate.Value <> "" And TDate.Value <> "" And effectiveFromDate > effectiveToDate Then
                RunScript("ShowError('Warning','From date should not be greater than To date')")
                FDate.Focus()
                Exit Sub
            End If

            Session.Item("datemodeval") = hdnDateMode.Value
            If flag = True Then
                ' "filter" is passed only when both dates are present, and otherwise the date
                ' arguments keep the default Date value. A selected index of 0 adds no status
                ' clause. The status value has each single quote doubled before it is embedded, so
                ' O'K becomes 'O''K'.
                If DropDownList1.SelectedIndex > 0 And TDate.Value <> "" And FDate.Value <> "" Then
                    dt = MyInsuranceBLL.GetBatchDetails(effectiveFromDate, effectiveToDate, TPACode, InsCode, txtBatchNo.Value, "filter", " AND INS_DESP_STATUS ='" & Replace(DropDownList1.SelectedItem.Value, "'", "''") & "'", custCode)
                ElseIf TDate.Value <> "" And FDate.Value <> "" Then
                    dt = MyInsuranceBLL.GetBatchDetails(effectiveFromDate, effectiveToDate, TPACode, InsCode, txtBatchNo.Value, "filter", "", custCode)
                ElseIf DropDownList1.SelectedIndex > 0 Then
                    dt = MyInsuranceBLL.GetBatchDetails(effectiveFromDate, effectiveToDate, TPACode, InsCode, txtBatchNo.Value, "", " AND INS_DESP_STATUS ='" & Replace(DropDownList1.SelectedItem.Value, "'", "''") & "'", custCode)
                ElseIf DropDownList1.SelectedIndex = 0 Then
                    dt = MyInsuranceBLL.GetBatchDetails(effectiveFromDate, effectiveToDate, TPACode, InsCode, txtBatchNo.Value, "", "", custCode)
                End If
            End If
            If dt.Rows.Count > 0 Then
                'Adding Slno
                Dim Col As New DataColumn("Slno", GetType(String))
                Col.DefaultValue = ""
                dt.Columns.Add(Col)

                For i As Integer = 0 To dt.Rows.Count - 1
                    dt.Rows(i).Item(dt.Columns.Count - 1) = i + 1
                Next
                grdBatch.DataSource = dt

                DivNoContent.Visible = False
            Else
                grdBatch.DataSource = Nothing
                DivNoContent.Visible = True
                DivNoContent.InnerHtml = "<br /><div class='cssNoContent'>There is no Batches.</div>"

            End If

            grdBatch.DataBind()
            ' Passing True delays SetDatatable until the document is ready, after the rebound grid
            ' is in the page.
            RunScript("SetDatatable();", True)
        Catch ex As Exception
            Dim objcom As New GenFunction
            ' The log entry holds the method name, the exception message and the raw request URL.
            objcom.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Load Batch Details');")

        End Try

    End Sub


    Protected Sub DropDownList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList1.SelectedIndexChanged
        ' The search is re-run with whatever dates, batch number and hidden codes the form
        ' currently holds.
        btnSearch0_ServerClick(sender, e)
    End Sub

    Protected Sub grdBatch_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles grdBatch.RowDataBound
        Try


            ' HeaderRow is moved into the table's thead section only once the grid's Rows
            ' collection is non-empty.
            If grdBatch.Rows.Count > 0 Then
                grdBatch.HeaderRow.TableSection = TableRowSection.TableHeader
            End If
        Catch ex As Exception
            Dim objcom As New GenFunction
            objcom.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

End Class
