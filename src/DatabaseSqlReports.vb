''' <summary>
''' Fetches stored SQL text and report header fields by key, each function building one query and
''' returning the string that DatabaseSql.ExecuteFunctionString yields for it. APP_REP_GET_SQL
''' chains two lookups, first reading a report's rep_sql_id from rep_reports_head, then fetching
''' that id's text from pos_sqls.
''' </summary>
Module DatabaseSqlReports
    Public Function APP_GET_SQL(ByVal P_SQL_ID As String) As String
        Dim Value1 As String
        Dim sql As String

        ' Doubles each backslash, then each single quote, before wrapping the id in quotes; for
        ' example a\b'c becomes a\\b''c.
        sql = " Select sqls from pos_sqls where id ='" & Replace(Replace(P_SQL_ID, "\", "\\"), "'", "''") & "'"

        Value1 = DatabaseSql.ExecuteFunctionString(sql)
        APP_GET_SQL = Value1

    End Function
    Public Function APP_REP_GET_SQL(ByVal P_REP_ID As Integer) As String
        Dim Value1, Value2 As String
        Dim sql As String

        sql = " Select rep_sql_id from rep_reports_head where rep_id =" & P_REP_ID
        Value2 = DatabaseSql.ExecuteFunctionString(sql)

        ' Keys pos_sqls on the rep_sql_id string returned above, placed without quotes, unlike
        ' APP_GET_SQL.
        sql = " Select sqls from pos_sqls where id =" & Value2

        Value1 = DatabaseSql.ExecuteFunctionString(sql)
        APP_REP_GET_SQL = Value1

    End Function

    Public Function APP_REP_Get_Header(ByVal P_REP_ID As Integer) As String
        Dim Value1 As String
        Dim sql As String

        sql = " Select rep_header from rep_reports_head where rep_id =" & P_REP_ID

        Value1 = DatabaseSql.ExecuteFunctionString(sql)
        APP_REP_Get_Header = Value1
    End Function
    Public Function APP_REP_Get_Title(ByVal P_REP_ID As Integer) As String
        Dim Value1 As String
        Dim sql As String

        sql = " Select rep_title from rep_reports_head where rep_id =" & P_REP_ID

        Value1 = DatabaseSql.ExecuteFunctionString(sql)
        APP_REP_Get_Title = Value1
    End Function

    Public Function APP_REP_Get_Break(ByVal P_REP_ID As Integer) As String
        Dim Value1 As String
        Dim sql As String

        sql = " Select rep_break from rep_reports_head where rep_id =" & P_REP_ID

        Value1 = DatabaseSql.ExecuteFunctionString(sql)
        APP_REP_Get_Break = Value1
    End Function

End Module
