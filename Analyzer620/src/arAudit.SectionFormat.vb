' Fills an ActiveReports section report with averages and page-level values as each section is
' formatted. Detail_Format runs once per data record. For each category it divides a total field
' by a count field to get an average, and writes an empty string when the count is zero or less,
' so no division by zero is attempted. For three categories it first checks the count for database
' null, and in that case sets four other text boxes to "0" instead of computing averages. The page
' header and footer handlers copy global status text, elapsed time, the current time and the site
' name onto every page.
Imports GrapeCity.ActiveReports

Partial Public Class arAudit
  Inherits GrapeCity.ActiveReports.SectionReport

  Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
    ' Assigned again for every detail record, so each row shows whatever Globals.Allowedcore holds
    ' at that moment.
    Field48.Value = Globals.Allowedcore

    'Calc average lockwait block time
    If CLng(Fields("TotNbrWaitBTR").Value) > 0 Then
      ' Single divided by Long is floating-point division, so a total of 30 with a count of 4
      ' gives 7.5, not 7.
      Field18.Value = CSng(Fields("TotTimeWaitBTR").Value) / CLng(Fields("TotNbrWaitBTR").Value)
    Else
      Field18.Value = ""
    End If

    If CLng(Fields("TotNbrCp").Value) > 0 Then
      ' The divisor is converted with CInt rather than CLng, so this count must also fit in an
      ' Int32.
      Field25.Value = CSng(Fields("TotCntrlTime").Value) / CInt(Fields("TotNbrCp").Value)
    Else
      Field25.Value = ""
    End If

    If CLng(Fields("NbrForAudSP").Value) > 0 Then
      Field40.Value = CSng(Fields("PriWaitforAudSP").Value) / CLng(Fields("NbrForAudSP").Value)
    Else
      Field40.Value = ""
    End If
    ' Tests the same count again because each If sets only one of the two fields that share this
    ' divisor.
    If CLng(Fields("NbrForAudSP").Value) > 0 Then
      Field41.Value = CSng(Fields("SecWaitforAudSP").Value) / CLng(Fields("NbrForAudSP").Value)
    Else
      Field41.Value = ""
    End If

    If CLng(Fields("NbrForAudUncon").Value) > 0 Then
      Field42.Value = CSng(Fields("PriWaitforAudUncon").Value) / CLng(Fields("NbrForAudUncon").Value)
    Else
      Field42.Value = ""
    End If
    If CLng(Fields("NbrForAudUncon").Value) > 0 Then
      Field43.Value = CSng(Fields("SecWaitforAudUncon").Value) / CLng(Fields("NbrForAudUncon").Value)
    Else
      Field43.Value = ""
    End If

    If CLng(Fields("NbrOtherForAud").Value) > 0 Then
      Field44.Value = CSng(Fields("PriWaitOtherForAud").Value) / CLng(Fields("NbrOtherForAud").Value)
    Else
      Field44.Value = ""
    End If
    If CLng(Fields("NbrOtherForAud").Value) > 0 Then
      Field45.Value = CSng(Fields("SecWaitOtherForAud").Value) / CLng(Fields("NbrOtherForAud").Value)
    Else
      Field45.Value = ""
    End If

    If CLng(Fields("NbrNorAud").Value) > 0 Then
      Field46.Value = CSng(Fields("PriNorAud").Value) / CLng(Fields("NbrNorAud").Value)
    Else
      Field46.Value = ""
    End If
    If CLng(Fields("NbrNorAud").Value) > 0 Then
      Field47.Value = CSng(Fields("SecWaitNorAud").Value) / CLng(Fields("NbrNorAud").Value)
    Else
      Field47.Value = ""
    End If

    ' One count serves as the divisor for both the primary and secondary averages, so a zero count
    ' blanks both fields together.
    If CLng(Fields("NbrFAEtrRac").Value) > 0 Then
      Field78.Value = CSng(Fields("SecFAEtrRac").Value) / CLng(Fields("NbrFAEtrRac").Value)
      Field77.Value = CSng(Fields("PriFAEtrRac").Value) / CLng(Fields("NbrFAEtrRac").Value)
    Else
      Field77.Value = ""
      Field78.Value = ""
    End If

    If CLng(Fields("NbrFABuffOver").Value) > 0 Then
      Field80.Value = CSng(Fields("SecFABuffOver").Value) / CLng(Fields("NbrFABuffOver").Value)
      Field79.Value = CSng(Fields("PriFABuffOver").Value) / CLng(Fields("NbrFABuffOver").Value)
    Else
      Field79.Value = ""
      Field80.Value = ""
    End If

    If CLng(Fields("NbrFACatchUp").Value) > 0 Then
      Field81.Value = CSng(Fields("PriFACatchUp").Value) / CLng(Fields("NbrFACatchUp").Value)
      Field82.Value = CSng(Fields("SecFACatchUp").Value) / CLng(Fields("NbrFACatchUp").Value)
    Else
      Field81.Value = ""
      Field82.Value = ""
    End If

    If CLng(Fields("NbrFASwAud").Value) > 0 Then
      Field83.Value = CSng(Fields("PriFASwAud").Value) / CLng(Fields("NbrFASwAud").Value)
      Field84.Value = CSng(Fields("SecFASwAud").Value) / CLng(Fields("NbrFASwAud").Value)
    Else
      Field83.Value = ""
      Field84.Value = ""
    End If

    If CLng(Fields("NbrFAReorgEtr").Value) > 0 Then
      Field85.Value = CSng(Fields("PriFAReorgEtr").Value) / CLng(Fields("NbrFAReorgEtr").Value)
      Field86.Value = CSng(Fields("SecFAReorgEtr").Value) / CLng(Fields("NbrFAReorgEtr").Value)
    Else
      Field85.Value = ""
      Field86.Value = ""
    End If

    If CLng(Fields("NbrFAByWrite").Value) > 0 Then
      Field87.Value = CSng(Fields("PriFAByWrite").Value) / CLng(Fields("NbrFAByWrite").Value)
      Field88.Value = CSng(Fields("SecFAByWrite").Value) / CLng(Fields("NbrFAByWrite").Value)
    Else
      Field87.Value = ""
      Field88.Value = ""
    End If

    ' The DBNull test must come before CLng, which would otherwise throw on a null count.
    If Not IsDBNull(Fields("NbrBlock0IO").Value) Then
      If CLng(Fields("NbrBlock0IO").Value) > 0 Then
        TextBox13.Value = CSng(Fields("PriBlock0IO").Value) / CLng(Fields("NbrBlock0IO").Value)
        TextBox14.Value = CSng(Fields("SecBlock0IO").Value) / CLng(Fields("NbrBlock0IO").Value)
      Else
        ' A count of zero or less blanks the averages but leaves TextBox1 through TextBox4
        ' unchanged.
        TextBox13.Value = ""
        TextBox14.Value = ""
      End If
    Else
      ' In the null case TextBox13 and TextBox14 are not assigned; only these four boxes are set,
      ' through Text rather than Value.
      TextBox1.Text = "0"
      TextBox2.Text = "0"
      TextBox3.Text = "0"
      TextBox4.Text = "0"
    End If

    If Not IsDBNull(Fields("NbrNewRow").Value) Then
      If CLng(Fields("NbrNewRow").Value) > 0 Then
        TextBox15.Value = CSng(Fields("PriNewRow").Value) / CLng(Fields("NbrNewRow").Value)
        TextBox16.Value = CSng(Fields("SecNewRow").Value) / CLng(Fields("NbrNewRow").Value)
      Else
        TextBox15.Value = ""
        TextBox16.Value = ""
      End If
    Else
      TextBox5.Text = "0"
      TextBox6.Text = "0"
      TextBox7.Text = "0"
      TextBox8.Text = "0"
    End If

    If Not IsDBNull(Fields("NbrPrevAud").Value) Then
      If CLng(Fields("NbrPrevAud").Value) > 0 Then
        TextBox17.Value = CSng(Fields("PriPrevAud").Value) / CLng(Fields("NbrPrevAud").Value)
        TextBox18.Value = CSng(Fields("SecPrevAud").Value) / CLng(Fields("NbrPrevAud").Value)
      Else
        TextBox17.Value = ""
        TextBox18.Value = ""
      End If
    Else
      TextBox9.Text = "0"
      TextBox10.Text = "0"
      TextBox11.Text = "0"
      TextBox12.Text = "0"
    End If
  End Sub
  ''' <summary>
  ''' Runs each time a page header is formatted, copying the current values of two globals.
  ''' </summary>
  Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
    txtDBStatusLine.Value = Globals.StatDbsline
    txtElapse.Value = Globals.Elapse
  End Sub

  Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
    ' The date is formatted with the current culture's default format at the time the page is
    ' formatted, so pages of one run can show different times.
    txtDate.Value = Now.ToString
    txtSiteName.Value = MainModule.SiteInfo.SiteName
  End Sub
End Class
