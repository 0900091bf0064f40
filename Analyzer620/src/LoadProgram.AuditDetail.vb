' Loads audit statistics records into the database and into a shared array. Type_1_61 reads a
' subtype from InputTokens(2). For subtypes 0 through 12 it calls a matching stored procedure with
' DBnumber and four numeric tokens, and it logs and sets LoadError when the procedure returns a
' nonzero status. Type_1_62 through Type_1_66 each copy six tokens into consecutive slots of
' AuditLockItems, so across five records they fill slots 0 to 29. Type_1_62 clears the array first
' and raises Create_AuditLockStats, so it has to run before the other four for each set. Every
' routine returns at once when Ignore_Stats is set.
Partial Module LoadProgram
    ''' <summary>
    ''' Lock statistics built up by Type_1_62 to Type_1_66: for part number p (1 to 5) and token
    ''' index t (2 to 7), slot (p-1)*6+(t-2) gets the token's value. For example, Type_1_64 is part
    ''' 3, so InputTokens(4) goes to slot 2*6+2 = 14. Type_1_62 clears indexes 0 to 35, so the array
    ''' must already hold at least 36 elements, or that loop throws IndexOutOfRangeException.
    ''' </summary>
    Friend AuditLockItems() As Long
    ''' <summary>
    ''' Set to False when Type_1_62 begins and to True only after all six of its tokens convert. A
    ''' conversion failure in the first part therefore leaves it False. The later parts never change
    ''' it.
    ''' </summary>
    Friend Create_AuditLockStats As Boolean

    ''' <summary>
    ''' Writes one audit detail record per input line through a stored procedure chosen by subtype.
    ''' A CInt or CLng failure on any token throws before ExecuteNonQuery, so nothing is written for
    ''' that line. The exception then leaves this routine after the Finally block has closed the
    ''' connection.
    ''' </summary>
    Public Sub Type_1_61() 'UpdateAuditRecord3 - 3 lines each
        ' When statistics are ignored, the routine returns before a connection is created, so the
        ' database is not touched at all.
        If Ignore_Stats Then Exit Sub

        ' Each record gets its own connection. Open sits inside the Try, so the Finally block
        ' still runs if Open itself throws.
        Dim cnsql As New SqlClient.SqlConnection(DBConString)
        Try
        cnsql.Open()

        Dim command As SqlClient.SqlCommand
        Dim rc As Integer
        Dim ReturnValue As Integer
        Dim ChkDataAction As Integer

        ' Subtype selector; it must convert to an integer. For example, token "3" routes to
        ' UpdateAuditRecord3d, while a non-numeric token throws InvalidCastException before any
        ' procedure is built.
        ChkDataAction = CInt(InputTokens(2))

        ' Cases 0 to 12 share one shape and differ only in procedure name and parameter names. In
        ' each case tokens 3 to 6 map in order to the Nbr, Sec, Pri and Size parameters, and
        ' DBnumber goes to @DBNbr.
        Select Case ChkDataAction
            Case 0
                'UpdateAuditRecord3a
                command = New SqlClient.SqlCommand("UpdateAuditRecord3a", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    ' The same module-level DBnumber is passed for every subtype, so each row is
                    ' tied to whatever database number is current when the line is read.
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    ' CLng throws OverflowException for text outside the Int64 range and
                    ' InvalidCastException for non-numeric text. Either one aborts the record
                    ' before the procedure runs.
                    .Parameters.Add("@NbrForAudSP", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecWaitforAudSP", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriWaitforAudSP", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeForAudSP", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    ' Declared with ReturnValue direction, so it receives the procedure's RETURN
                    ' status rather than a result set column. Its Value is only meaningful after
                    ' execution.
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                ' ExecuteNonQuery fits here because the procedure returns no rows; only the return
                ' status is inspected afterwards.
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ' A status of 0 counts as success. Any other status, for example 1 or -1, takes
                ' the error branch below.
                ReturnValue = CInt(command.Parameters("@Result").Value)
                ' A failing status does not throw. The routine logs two lines, raises LoadError
                ' and still returns normally, so processing of later lines is not stopped from
                ' here.
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    ' Logs the running record number and the raw input line, so the failing record
                    ' can be found in the source data.
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    ' This routine sets LoadError to True but never resets it to False. One
                    ' failing status therefore stays visible after later records succeed.
                    LoadError = True
                End If
            Case 1
                'UpdateAuditRecord3b
                command = New SqlClient.SqlCommand("UpdateAuditRecord3b", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrForAudUncon", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecWaitforAudUncon", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriWaitforAudUncon", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeForAudUncon", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 2
                'UpdateAuditRecord3c
                command = New SqlClient.SqlCommand("UpdateAuditRecord3c", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrFAEtrRac", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecFAEtrRac", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriFAEtrRac", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeFAEtrRac", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 3
                'UpdateAuditRecord3d
                command = New SqlClient.SqlCommand("UpdateAuditRecord3d", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrFABuffOver", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecFABuffOver", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriFABuffOver", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeFABuffOver", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 4
                'UpdateAuditRecord3e
                command = New SqlClient.SqlCommand("UpdateAuditRecord3e", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrFACatchUp", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecFACatchUp", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriFACatchUp", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeFACatchUp", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 5
                'UpdateAuditRecord3f
                command = New SqlClient.SqlCommand("UpdateAuditRecord3f", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrFASwAud", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecFASwAud", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriFASwAud", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeFASwAud", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 6
                'UpdateAuditRecord3g
                command = New SqlClient.SqlCommand("UpdateAuditRecord3g", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrFAReorgEtr", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecFAReorgEtr", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriFAReorgEtr", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeFAReorgEtr", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 7
                'UpdateAuditRecord3h
                command = New SqlClient.SqlCommand("UpdateAuditRecord3h", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrFAByWrite", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecFAByWrite", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriFAByWrite", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeFAByWrite", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 8
                'UpdateAuditRecord3i
                command = New SqlClient.SqlCommand("UpdateAuditRecord3i", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrOtherForAud", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecWaitOtherForAud", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriWaitOtherForAud", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeOtherForAud", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 9
                'UpdateAuditRecord3j
                command = New SqlClient.SqlCommand("UpdateAuditRecord3j", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrNorAud", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecWaitNorAud", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriNorAud", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeNorAud", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 10
                'UpdateAuditRecord3k
                command = New SqlClient.SqlCommand("UpdateAuditRecord3k", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrBlock0IO", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecBlock0IO", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriBlock0IO", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeBlock0IO", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 11
                'UpdateAuditRecord3l
                command = New SqlClient.SqlCommand("UpdateAuditRecord3l", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrNewRow", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecNewRow", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriNewRow", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizeNewRow", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            Case 12
                'UpdateAuditRecord3m
                command = New SqlClient.SqlCommand("UpdateAuditRecord3m", cnsql)
                With command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                    .Parameters.Add("@NbrPrevAud", SqlDbType.BigInt).Value = CLng(InputTokens(3))
                    .Parameters.Add("@SecPrevAud", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                    .Parameters.Add("@PriPrevAud", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                    .Parameters.Add("@SizePrevAud", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                rc = command.ExecuteNonQuery() 'NOTE: No SQL Select
                ReturnValue = CInt(command.Parameters("@Result").Value)
                If ReturnValue <> 0 Then
                    LoginDMS("ERROR - Type_1_61 Update Audit Result = " & ReturnValue.ToString)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End If
            ' A subtype outside 0 to 12, including a negative value, calls no procedure and leaves
            ' LoadError unchanged. Only a debug line is logged, so unknown subtypes pass through
            ' without stopping the load.
            Case Else
                LoginDMS("DEBUG - Type_1_61 Update Audit New Type " & ChkDataAction.ToString)
        End Select

        Finally
            ' Runs after success, after a nonzero status and after an exception. Each record's
            ' connection is therefore closed before the next record opens its own.
            cnsql.Close()
            cnsql = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Starts a lock statistics set: clears the shared array, then stores tokens 2 to 7 in slots 0
    ''' to 5.
    ''' </summary>
    Public Sub Type_1_62() 'AuditLockHold Stats part 1
        If Ignore_Stats Then Exit Sub
        ' Lowered first, so that if a conversion below throws, Create_AuditLockStats does not
        ' report a set that was only partly loaded.
        Create_AuditLockStats = False
        ' Clears 36 slots, six more than the five parts fill, so slots 30 to 35 stay zero in this
        ' file. Values from an earlier set are removed before the new set is written.
        For L1 As Integer = 0 To 35
            AuditLockItems(L1) = 0
        Next
        ' Each part reads six tokens starting at InputTokens(2). A line with fewer than eight
        ' tokens throws on an out-of-range index, and the flag stays False.
        AuditLockItems(0) = CLng(InputTokens(2))
        AuditLockItems(1) = CLng(InputTokens(3))
        AuditLockItems(2) = CLng(InputTokens(4))
        AuditLockItems(3) = CLng(InputTokens(5))
        AuditLockItems(4) = CLng(InputTokens(6))
        AuditLockItems(5) = CLng(InputTokens(7))
        ' Reached only when all six conversions succeed, so True means part 1 loaded completely.
        Create_AuditLockStats = True
    End Sub
    ''' <summary>
    ''' Second part, filling slots 6 to 11. It neither clears the array nor checks the flag. It
    ''' therefore relies on Type_1_62 having run for the same set, and values from an earlier set
    ''' remain in any slots not yet overwritten.
    ''' </summary>
    Public Sub Type_1_63() 'AuditLockHold Stats part 2
        If Ignore_Stats Then Exit Sub
        ' Token positions are the same as in part 1; only the slot offset moves up by six.
        AuditLockItems(6) = CLng(InputTokens(2))
        AuditLockItems(7) = CLng(InputTokens(3))
        AuditLockItems(8) = CLng(InputTokens(4))
        AuditLockItems(9) = CLng(InputTokens(5))
        AuditLockItems(10) = CLng(InputTokens(6))
        AuditLockItems(11) = CLng(InputTokens(7))
    End Sub
    ''' <summary>
    ''' Third part, filling slots 12 to 17. For example, InputTokens(4) lands in slot 14.
    ''' </summary>
    Public Sub Type_1_64() 'AuditLockHold Stats part 3
        If Ignore_Stats Then Exit Sub
        AuditLockItems(12) = CLng(InputTokens(2))
        AuditLockItems(13) = CLng(InputTokens(3))
        AuditLockItems(14) = CLng(InputTokens(4))
        AuditLockItems(15) = CLng(InputTokens(5))
        AuditLockItems(16) = CLng(InputTokens(6))
        AuditLockItems(17) = CLng(InputTokens(7))
    End Sub
    ''' <summary>
    ''' Fourth part, filling slots 18 to 23. Like parts 2, 3 and 5, it leaves Create_AuditLockStats
    ''' as it was.
    ''' </summary>
    Public Sub Type_1_65() 'AuditLockHold Stats part 4
        If Ignore_Stats Then Exit Sub
        AuditLockItems(18) = CLng(InputTokens(2))
        AuditLockItems(19) = CLng(InputTokens(3))
        AuditLockItems(20) = CLng(InputTokens(4))
        AuditLockItems(21) = CLng(InputTokens(5))
        AuditLockItems(22) = CLng(InputTokens(6))
        AuditLockItems(23) = CLng(InputTokens(7))
    End Sub
    ''' <summary>
    ''' Fifth part, filling slots 24 to 29. Slot 29 is the highest index any of these five routines
    ''' writes.
    ''' </summary>
    Public Sub Type_1_66() 'AuditLockHold Stats part 5
        If Ignore_Stats Then Exit Sub
        ' A conversion failure partway through leaves the earlier slots of this part updated and
        ' the later ones holding their previous values.
        AuditLockItems(24) = CLng(InputTokens(2))
        AuditLockItems(25) = CLng(InputTokens(3))
        AuditLockItems(26) = CLng(InputTokens(4))
        AuditLockItems(27) = CLng(InputTokens(5))
        AuditLockItems(28) = CLng(InputTokens(6))
        AuditLockItems(29) = CLng(InputTokens(7))
    End Sub

End Module
