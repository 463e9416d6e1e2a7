Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain

    ' Insurance claims data: the claim batches sent to TPAs and insurers, and the names they are chosen by.
    Public Class InsuranceBLL

        ' One row per batch, as the Batch Processing grid binds it. filter = "filter" limits the batch date to
        ' the two dates; statusClause is SQL appended as it comes; the codes and the batch # match when given.
        Public Function GetBatchDetails(ByVal fromDate As Date, ByVal toDate As Date, ByVal tpaCode As String, ByVal insuranceCode As String, ByVal batchNo As String, ByVal filter As String, ByVal statusClause As String, ByVal customerCode As String) As DataTable
            Dim command As New NpgsqlCommand()
            ' The LEFT JOIN keeps a batch that has no bills, with COUNT 0 and empty from and to
            ' dates. The inner joins drop a batch whose TPA, insurer or customer code has no row.
            ' WHERE 1 = 1 lets every later clause start with AND. A status letter other than N, S
            ' or A gives null Status and Class.
            Dim sql As String = "SELECT s.INN_SUBNO AS ""INN_SUBNO"", to_char(s.INS_SUBDTE, 'DD/MM/YYYY') AS ""INS_SUBDTE"", " &
                "s.INC_TPCODE AS ""INC_TPCODE"", s.INC_INCODE AS ""INC_INCODE"", t.TPA_NAME AS ""TPA_NAME"", i.INC_DESC AS ""INC_DESC"", " &
                "s.CU_CODE AS ""CU_CODE"", c.CUC_CUST AS ""CUC_CUST"", COUNT(b.IND_BILLNO) AS ""COUNT"", " &
                "to_char(MIN(b.IND_BILLDTE), 'DD/MM/YYYY') AS ""IND_SUBFROM"", to_char(MAX(b.IND_BILLDTE), 'DD/MM/YYYY') AS ""IND_SUBTO"", " &
                "CASE s.INS_DESP_STATUS WHEN 'N' THEN 'Pending' WHEN 'S' THEN 'Sent' WHEN 'A' THEN 'Acknowledged' END AS ""Status"", " &
                "CASE s.INS_DESP_STATUS WHEN 'N' THEN 'StatusPending' WHEN 'S' THEN 'StatusSent' WHEN 'A' THEN 'StatusAcknowledged' END AS ""Class"" " &
                "FROM INS_SUBMISSION s JOIN INS_TPA t ON t.TPA_CODE = s.INC_TPCODE JOIN INS_COMPANY i ON i.INC_INCODE = s.INC_INCODE " &
                "JOIN CUSTOMER c ON c.CU_CODE = s.CU_CODE LEFT JOIN INS_SUBMISSION_BILL b ON b.INN_SUBNO = s.INN_SUBNO WHERE 1 = 1"
            ' Only the exact text "filter" turns on the date range; any other value, Nothing
            ' included, searches every date.
            If filter = "filter" Then
                sql &= " AND s.INS_SUBDTE BETWEEN @fromDate AND @toDate"
                ' .Date drops the time, and BETWEEN includes both ends, so the range 01/03 to
                ' 31/03 takes in a batch dated 31/03.
                command.Parameters.AddWithValue("fromDate", fromDate.Date)
                command.Parameters.AddWithValue("toDate", toDate.Date)
            End If
            ' Each of these clauses and its parameter is added only when its value is not empty,
            ' so a blank code means any code.
            sql &= Condition(command, " AND s.INC_TPCODE = @tpaCode", "tpaCode", tpaCode)
            sql &= Condition(command, " AND s.INC_INCODE = @insuranceCode", "insuranceCode", insuranceCode)
            sql &= Condition(command, " AND s.CU_CODE = @customerCode", "customerCode", customerCode)
            sql &= Condition(command, " AND s.INN_SUBNO = @batchNo", "batchNo", batchNo)
            ' statusClause goes after the parameter clauses and before GROUP BY, so it must be
            ' empty or start with AND to fit the WHERE. Rows come in batch date order, then by
            ' batch number.
            command.CommandText = sql & statusClause & " GROUP BY s.INN_SUBNO, t.TPA_CODE, i.INC_INCODE, c.CU_CODE ORDER BY s.INS_SUBDTE, s.INN_SUBNO"
            Return Fill(command)
        End Function

        ' The TPAs, insurers or customers (list = tpa, insurance, customer) whose names contain the text: NAME and CODE.
        Public Function GetNameList(ByVal list As String, ByVal text As String) As DataTable
            ' Condition and Fill are not used here; the command gets its text from the list kind
            ' and its one parameter below.
            Dim command As New NpgsqlCommand()
            ' The kind must match one of these exactly. Any other value, Nothing included, reaches
            ' Case Else and throws before any query runs.
            Select Case list
                Case "tpa"
                    command.CommandText = "SELECT TPA_NAME AS ""NAME"", TPA_CODE AS ""CODE"" FROM INS_TPA WHERE TPA_NAME ILIKE @pattern ORDER BY TPA_NAME"
                Case "insurance"
                    command.CommandText = "SELECT INC_DESC AS ""NAME"", INC_INCODE AS ""CODE"" FROM INS_COMPANY WHERE INC_DESC ILIKE @pattern ORDER BY INC_DESC"
                Case "customer"
                    command.CommandText = "SELECT CUC_CUST AS ""NAME"", CU_CODE AS ""CODE"" FROM CUSTOMER WHERE CUC_CUST ILIKE @pattern ORDER BY CUC_CUST"
                Case Else
                    Throw New ArgumentException("Unknown list: " & list)
            End Select
            ' ILIKE ignores case, and the pattern matches anywhere in the name. For example, "LLON
            ' MUT" finds a name that contains "llon Mutual". Empty text gives "%%", which returns
            ' every row.
            command.Parameters.AddWithValue("pattern", "%" & text & "%")
            Return Fill(command)
        End Function

        ''' <summary>
        ''' The clause and its parameter are added together, or neither is. The placeholder in sql
        ''' must match name. Nothing counts as "" in this comparison, so it is skipped too.
        ''' </summary>
        Private Function Condition(ByVal command As NpgsqlCommand, ByVal sql As String, ByVal name As String, ByVal value As String) As String
            If value = "" Then Return ""
            command.Parameters.AddWithValue(name, value)
            Return sql
        End Function

        Private Function Fill(ByVal command As NpgsqlCommand) As DataTable
            Dim table As New DataTable()
            ' Each call opens its own connection from the "CAS" connection string and disposes it
            ' on return. Query errors are not caught here; they reach the caller.
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
                command.Connection = connection
                Using adapter As New NpgsqlDataAdapter(command)
                    ' The column names are the quoted aliases in the SQL, so callers see them in
                    ' the same case, for example "NAME" and "CODE".
                    adapter.Fill(table)
                End Using
            End Using
            Return table
        End Function
    End Class
End Namespace
