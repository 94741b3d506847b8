Namespace Cylaza.Sysatro.CAS.Domain
    Public Class LeadManagementBLL

        ''' <summary>
        ''' The leads that whereClause keeps, naming the lead table MKLEAD, with the columns that the
        ''' leads grid binds; the dates as dd/MM/yyyy text.
        ''' </summary>
        Public Function LeadeSearch(ByVal whereClause As String) As DataTable
            ' The left joins keep a lead whose salutation, lead type, communication type or user
            ' code matches no row. Those columns then come back null, except SAC_ALIAS, which
            ' coalesce turns into an empty string. The quoted aliases fix each column's name and
            ' case, because PostgreSQL folds unquoted names to lower case. Rows come back in
            ' LDC_SLNO order.
            Dim sql As String = "select to_char(MKLEAD.LDD_DATE, 'DD/MM/YYYY') as ""LDD_DATE"", MKLEAD.LDC_NO as ""ldc_no""," &
                " MKLEAD.LDC_LEADFOR as ""LeadFor"", MKLEAD.LDC_SLNO as ""LDC_SLNO"", coalesce(SAL.SAC_ALIAS, '') as ""SAC_ALIAS""," &
                " MKLEAD.LDC_PTNAME as ""LDC_PTNAME"", MKLEAD.LDC_LOPHONE as ""LDC_LOPHONE"", MKLEAD.LDC_EMAIL as ""LDC_EMAIL""," &
                " LTYPE.LTC_DESC as ""LTC_DESC"", MKLEAD.LDC_TITLE as ""LDC_TITLE"", COMM.CTC_DESC as ""CTC_DESC""," &
                " to_char(MKLEAD.LDD_FDATE, 'DD/MM/YYYY') as ""LDD_FDATE"", MKLEAD.LDC_STATUS as ""Status"", USR.USERNAME as ""USERNAME""" &
                " from MK_LEAD MKLEAD" &
                " left join GM_SALUTATION SAL on SAL.SAC_CODE = MKLEAD.LDC_SACODE" &
                " left join MK_LEADTYPE LTYPE on LTYPE.LTC_CODE = MKLEAD.LDC_LTCODE" &
                " left join MK_COMMTYPE COMM on COMM.CTC_CODE = MKLEAD.LDC_CTCODE" &
                " left join GM_USER USR on USR.USC_CODE = MKLEAD.LDC_USCODE" &
                " where " & whereClause & " order by MKLEAD.LDC_SLNO"
            Dim leads As New DataTable()
            ' Fill opens and closes its own connection. A where clause that matches nothing leaves
            ' the table with its columns and no rows.
            Using adapter As New NpgsqlDataAdapter(sql, ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
                adapter.Fill(leads)
            End Using
            Return leads
        End Function

    End Class
End Namespace
