Imports System.Globalization

' The rules and error paths the jobs rest on, one test per rule family, each case in turn on one session.
Public Class RuleTests
    ''' <summary>
    ''' With the invariant culture, a 12-hour stamp always carries AM or PM and a 24-hour one never
    ''' does, which is what the format rules below rely on.
    ''' </summary>
    Private Shared Function Stamp(ByVal d As Date, ByVal format As String) As String
        Return d.ToString(format, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Scalar(ByVal sql As String, ByVal visit As String) As Object
        Return PageSession.Query(sql, CInt(visit)).Rows(0)(0)
    End Function

    <Fact>
    Public Sub EndOfDialysisRules()
        Dim visit = PageSession.NewVisit(True, False)
        Dim start = CDate(Scalar("select dvd_starttime from dialysis_visits where dv_slno = @p0", visit))
        Dim s As New PageSession(visit)
        ' A 24-hour end time without AM or PM is refused with this message; the accepted posts use
        ' "dd/MM/yyyy hh:mm tt".
        s.PostBack("BtnEndDialysis", "txtDialEndTime", Stamp(start.AddHours(2), "dd/MM/yyyy HH:mm"), "hiddialStart", "ST02")
        Assert.Contains("Error in dialysis start date", s.Messages())
        ' An end one minute before the recorded start is refused.
        s.PostBack("BtnEndDialysis", "txtDialEndTime", Stamp(start.AddMinutes(-1), "dd/MM/yyyy hh:mm tt"), "hiddialStart", "ST02")
        Assert.Contains("Dialysis start date is greater than end date", s.Messages())
        ' An end with no staff code in hiddialStart is refused, even though the time is valid.
        s.PostBack("BtnEndDialysis", "txtDialEndTime", Stamp(start.AddHours(2), "dd/MM/yyyy hh:mm tt"), "hiddialStart", "")
        Assert.Contains("Please Select User", s.Messages())
        ' None of the three refused ends wrote an end time.
        Assert.Equal(DBNull.Value, Scalar("select dvd_endtime from dialysis_visits where dv_slno = @p0", visit))

        ' A visit that has not started cannot end: the page shows its notice instead.
        visit = PageSession.NewVisit(False, False)
        s = New PageSession(visit)
        ' The visit has no start time, so the page shows the info notice instead of ending it.
        s.PostBack("BtnEndDialysis", "txtDialEndTime", Stamp(Date.Now, "dd/MM/yyyy hh:mm tt"), "hiddialStart", "ST02")
        Assert.Contains("$('#infodiv').show();", s.Html)
        ' coalesce is NULL only when both the end time and the end staff are NULL, so one query
        ' checks that neither was written.
        Assert.Equal(DBNull.Value, Scalar("select coalesce(dvd_endtime::text, dvc_endstaffcode) from dialysis_visits where dv_slno = @p0", visit))
    End Sub

    <Fact>
    Public Sub SaveRules()
        Dim visit = PageSession.NewVisit(True, True)
        ' A medicine not yet given is inserted directly, so the page renders a row with a ChkGiven
        ' box for the later post.
        PageSession.Query("insert into dialysis_medications (dv_slno, itc_code, dmc_medgiven) values (@p0, 'IT002', 'N')", CInt(visit))
        Dim s As New PageSession(visit)
        ' A weight of a single space counts as missing.
        s.PostBack("btnSavePassment", "txtWeight", " ", "txtPulse", "80")
        Assert.Contains("Enter the Present Weight!", s.Messages())

        ' A medicine ticked as given needs a valid time, or nothing is saved.
        Dim item = s.FieldName("ChkGiven").Replace("ChkGiven", "")
        ' A given time in 24-hour form without AM or PM is refused.
        s.PostBack("btnSavePassment", "txtWeight", "70", item & "ChkGiven", "on", item & "hidChkedTrue", "T",
                   item & "txtDate", Stamp(Date.Now, "dd/MM/yyyy HH:mm"))
        Assert.Contains("Error in dialysis medicicne given date", s.Messages())
        ' No assessment row exists and the medicine is still N, so the whole save was refused, not
        ' only the medicine part.
        Assert.Equal(0L, Scalar("select count(*) from hd_post_assessments where dv_slno = @p0", visit))
        Assert.Equal("N", Scalar("select dmc_medgiven from dialysis_medications where dv_slno = @p0", visit))
    End Sub

    <Fact>
    Public Sub MedicineAddRules()
        Dim visit = PageSession.NewVisit(True, True)
        ' IT004 is already on the visit, so adding it again is a duplicate.
        PageSession.Query("insert into dialysis_medications (dv_slno, itc_code, dmc_medgiven) values (@p0, 'IT004', 'N')", CInt(visit))
        Dim s As New PageSession(visit)
        Dim f = s.FieldName("hidFooterMedCode").Replace("hidFooterMedCode", "")
        ' Text typed without a code from the lookup counts as no medicine.
        s.PostBack(f & "DietListingImagebtnAdd.x", f & "hidFooterMedCode", "", f & "txtMedDesc", "Hepa")
        Assert.Contains("Please enter a medicine", s.Messages())
        s.PostBack(f & "DietListingImagebtnAdd.x", f & "hidFooterMedCode", "IT004", f & "txtMedDesc", "Paracetamol 500 mg Tablet")
        Assert.Contains("Medicine details  already added", s.Messages())
        ' Ticking given in the footer requires a valid 12-hour time, so this 24-hour time is
        ' refused.
        s.PostBack(f & "DietListingImagebtnAdd.x", f & "hidFooterMedCode", "IT005", f & "txtMedDesc", "Calcium Gluconate 10% Injection",
                   f & "ChkGivenFooter", "on", f & "txtDate", Stamp(Date.Now, "dd/MM/yyyy HH:mm"))
        Assert.Contains("Error in medicine given date", s.Messages())
        ' After the three refusals, IT004 is still the only medicine on the visit.
        Assert.Equal("IT004", Scalar("select string_agg(itc_code, ',') from dialysis_medications where dv_slno = @p0", visit))

        ' With a valid time it is added as given then, by the signed-in user.
        Dim given = Date.Today.AddHours(9).AddMinutes(5)
        ' Only the date is posted. The code IT005, its description and the tick come from the
        ' fields the failed post rendered back.
        s.PostBack(f & "DietListingImagebtnAdd.x", f & "txtDate", Stamp(given, "dd/MM/yyyy hh:mm tt"))
        Assert.Contains("Medicine Added", s.Messages())
        Dim m = PageSession.Query("select dmc_medgiven, dmd_medgiventime, dmc_usercode from dialysis_medications
                                    where dv_slno = @p0 and itc_code = 'IT005'", CInt(visit)).Rows(0)
        ' The medicine is added as given at 09:05 by the signed-in user, U001 here.
        Assert.Equal({"Y", given, "U001"}, {m(0), m(1), m(2)})
    End Sub

    <Fact>
    Public Sub DialyserEntryRules()
        Const E As String = "RptDialyserUtilizationEntry$ctl00$"
        Dim s As New PageSession(PageSession.NewVisit(True, True))
        ' Each step fills one more field and expects the next check's message, so the checks run
        ' in this order. A brand or type name without its hidden code still fails the same check.
        Dim steps = {
            ({"", "", "Dialyzer Type cannot be blank"}),
            ({"txtDialyserBrand", "Nipro", "Dialyzer Type cannot be blank"}),
            ({"hidDialyserBrand", "DB02", "Dialysate Type cannot be blank"}),
            ({"txtDialyserType", "Low Flux", "Dialysate Type cannot be blank"}),
            ({"hidDialyserType", "DT01", "Dialyser ID cannot be blank"}),
            ({"txtDyliserId", "NP-9", "FBV must be grater than zero"}),
            ({"txtFBV", "90", "Blood Tubings must be grater than zero"}),
            ({"txtBloodTubings", "1", "Volume % must be grater than zero"}),
            ({"txtVolPercentage", "95", "Date cannot be blank"}),
            ({"txtDialyserDate", Stamp(Date.Now, "dd/MM/yyyy HH:mm"), "Enter a valid date format"})}
        ' The list starts by blanking or zeroing every entry field the page may have rendered. An
        ' ID of a single space counts as blank.
        Dim changes As New List(Of String) From {E & "txtDyliserId", " ", E & "txtFBV", "0", E & "txtBloodTubings", "0",
                                                 E & "txtVolPercentage", "0", E & "txtDialyserDate", ""}
        For Each [step] In steps
            ' The list only grows, so each step keeps all earlier fields. PostBack applies the
            ' pairs in order, so a later pair wins: txtFBV "0" then "90" posts 90.
            If [step](0) <> "" Then changes.AddRange({E & [step](0), [step](1)})
            s.PostBack(E & "imgSave.x", changes.ToArray())
            Assert.Contains([step](2), s.Messages())
        Next
        ' FieldName returns an empty string when no field name ends in $hidSerialNo, which the
        ' test takes to mean that none of the ten posts added a row.
        Assert.Equal("", s.FieldName("hidSerialNo"))
    End Sub
End Class
