' Adds the customer typed into the check-in form to the customer table and returns the customer
' code given to the new row. SAVE_CUST reads the next numeric id through get_id, builds the CU
' code from it, writes one INSERT statement from the form's text boxes, and passes it to connect.
' SqlQuote escapes each text box value as it is joined in. The code in the row is the one
' returned, because both come from the same id read just before the insert.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Saves the customer typed on this form and returns its new code, built from the highest
    ''' code_cus plus one and padded to four digits, so a highest code_cus of 41 gives CU0042.
    ''' </summary>
    Public Function SAVE_CUST() As String
        ' The function's name serves as its return variable. It starts empty and is set to the CU
        ' code before the statement is built, so the VALUES list below reads the new code from it.
        SAVE_CUST = ""
        ' This value is joined into the statement without quotes, so it goes in as a bare literal
        ' and not as text. It is the highest code_cus plus one (1 on an empty table), read before
        ' the insert below adds this customer.
        Dim nwId = get_id("customer", "code_cus")
        ' The code follows it. The "0000" format only pads and never cuts, so 10000 gives CU10000.
        SAVE_CUST = "CU" & Format(nwId, "0000")
        ' This is declared without a type, so it is held as an Object that carries the statement
        ' string handed to connect.
        Dim Sql
        ' Values pair with columns by position only. There are 34 of each, and a column added or
        ' moved here needs its value at the same place in the VALUES list. Only the text box
        ' values pass through SqlQuote. The numeric id is not quoted. The CU code is built here
        ' and has no quotes in it. The date becomes text by string joining, which uses the current
        ' culture's format.
        Sql = "INSERT INTO  [customer]  " & _
                         "            ([code_cus] " & _
                         "           ,[cus_id] " & _
                         "           ,[name_cus] " & _
                         "           ,[name_cus2] " & _
                         "           ,[type_cus] " & _
                         "           ,[Email] " & _
                         "           ,[IDC] " & _
                         "           ,[moo_c] " & _
                         "           ,[soi_c] " & _
                         "           ,[road_c] " & _
                         "           ,[tambon_c] " & _
                         "           ,[amphore_c] " & _
                         "           ,[province_c] " & _
                         "           ,[code_post_c] " & _
                         "           ,[tel_c] " & _
                         "           ,[fax_c] " & _
                         "           ,[name_w] " & _
                         "           ,[IDw] " & _
                         "           ,[moo_w] " & _
                         "           ,[soi_w] " & _
                         "           ,[road_w] " & _
                         "           ,[tambon_w] " & _
                         "           ,[amphore_w] " & _
                         "           ,[province_w] " & _
                         "           ,[code_post_w] " & _
                         "           ,[tel_w] " & _
                         "           ,[fax_w] " & _
                         "           ,[adddate] " & _
                         "           ,[main_type] " & _
                         "           ,[perfix] " & _
                         "           ,[sex] " & _
                         "           ,[idcard] " & _
                         "           ,[country] " & _
                         "           ,[tax_in_w] " & _
                         "           ) " & _
                         "     VALUES " & _
                         "           ( " & nwId & _
                         "           ,'" & SAVE_CUST & "' " & _
                         "           ,'" & SqlQuote(TcusName.Text) & "' " & _
                         "           ,'" & SqlQuote(TCusName2.Text) & "' " & _
                         "           ,'" & SqlQuote(TCusType.Text) & "' " & _
                         "           ,'" & SqlQuote(TCusEmail.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_no.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_moo.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_soi.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_road.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_tambon.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_ampore.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_province.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_code.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_tel.Text) & "' " & _
                         "           ,'" & SqlQuote(Tc_fax.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_no.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_moo.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_soi.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_road.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_tambon.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_ampore.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_privince.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_code.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_tel.Text) & "' " & _
                         "           ,'" & SqlQuote(Tw_fax.Text) & "' " & _
                         "           ,'" & Date.Now.Date & "' " & _
                         "           ,'" & SqlQuote(TCusTypeMain.Text) & "' " & _
                         "           ,'" & SqlQuote(Tcusperfix.Text) & "' " & _
                         "           ,'" & SqlQuote(TcusSex.Text) & "' " & _
                         "           ,'" & SqlQuote(TcusCardID.Text) & "' " & _
                         "           ,'" & SqlQuote(Tcontry.Text) & "' " & _
                         "           ,'" & SqlQuote(TwTax.Text) & "' " & _
                         "           ) "
        ' The finished statement goes to connect. Nothing here checks a result from it, so once
        ' connect returns, the caller gets the code set above.
        connect(Sql)


    End Function

    ''' <summary>
    ''' This keeps typed text inside its single-quoted SQL literal by doubling every single quote.
    ''' Without it, a quote in a name would end the literal early and break the statement.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal value As String) As String
        ' For example, O'Neil becomes O''Neil, which the database reads back as O'Neil. Text with
        ' no quote comes back unchanged.
        Return Replace(value, "'", "''")
    End Function

End Class
