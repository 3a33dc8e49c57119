Imports System.Globalization
Imports System.Text.RegularExpressions

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test per job of the page, through the hosted page as a browser uses it.
Public Class JobTests
    ''' <summary>
    ''' The invariant culture fixes separators and the AM/PM designator, so 07:45 today with
    ''' "dd/MM/yyyy hh:mm tt" always ends in "07:45 AM", whatever the server's culture.
    ''' </summary>
    Private Shared Function Stamp(ByVal d As Date, ByVal format As String) As String
        Return d.ToString(format, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Returns the first row or Nothing on an empty result. Callers index straight into it, so an
    ''' empty result fails the test with a null reference rather than an assertion.
    ''' </summary>
    Private Shared Function Row(ByVal sql As String, ByVal ParamArray values() As Object) As DataRow
        Dim t = PageSession.Query(sql, values)
        Return If(t.Rows.Count > 0, t.Rows(0), Nothing)
    End Function

    <Fact>
    Public Sub OpenVisitInProgress()
        ' NewVisit(True, False) gives a visit started three hours ago with no end, so the page
        ' opens in new mode N with the next-date and session inputs enabled by script.
        Dim s As New PageSession(PageSession.NewVisit(True, False))
        Assert.Equal("72.5", s.Value("hidPreWeight"))
        Assert.Equal("N", s.Value("hidMode"))
        Assert.Contains("$('#txtNextDialDate').removeAttr('disabled');", s.Html)
        Assert.Contains("$('#txtSession').removeAttr('disabled');", s.Html)
        ' The normal ranges reach the page as data-min and data-max attributes on the inputs; each
        ' pair here is the range the test database holds for this visit.
        Assert.Equal({"36.1", "37.5"}, {s.Attr("txtTemp", "data-min"), s.Attr("txtTemp", "data-max")})
        Assert.Equal({"60", "100"}, {s.Attr("txtPulse", "data-min"), s.Attr("txtPulse", "data-max")})
        Assert.Equal({"12", "20"}, {s.Attr("txtRespiration", "data-min"), s.Attr("txtRespiration", "data-max")})
        Assert.Equal({"30", "150"}, {s.Attr("txtWeight", "data-min"), s.Attr("txtWeight", "data-max")})
        Assert.Equal({"90", "140"}, {s.Attr("txtSiBP", "data-min"), s.Attr("txtSiBP", "data-max")})
        Assert.Equal({"60", "90"}, {s.Attr("txtStDbp", "data-min"), s.Attr("txtStDbp", "data-max")})
        ' The post-assessment panel is shown by script only after the dialysis has ended, as
        ' EndDialysis checks; before that, the show call must be absent.
        Assert.DoesNotContain("$('#divPostAss').show();", s.Html)
        ' The page's literal markup and script come from its string resource.
        Assert.Contains("<div id=""divPostAss"" style=""display: none;"">", s.Html)
        Assert.Contains("function ShowError(title, text)", s.Html)
    End Sub

    <Fact>
    Public Sub EndDialysis()
        Dim visit = PageSession.NewVisit(True, False)
        ' The DL status row is removed first so that the later Y assertion proves this end wrote
        ' it, not an earlier run.
        PageSession.Query("delete from patient_disease_status where pt_no = 'P0001' and disease_code = 'DL'")
        Dim s As New PageSession(visit)
        ' The end time is cut to the minute because the posted format has no seconds. At 14:37:52
        ' it becomes today 14:37, posted as "… 02:37 PM", which then compares equal to the stored
        ' dvd_endtime.
        Dim endTime = Date.Now.Date.AddHours(Date.Now.Hour).AddMinutes(Date.Now.Minute)
        ' The staff name fills the text box, but the code in hiddialStart is what gets stored, as
        ' dvc_endstaffcode ST02 shows.
        s.PostBack("BtnEndDialysis", "txtDialEndTime", Stamp(endTime, "dd/MM/yyyy hh:mm tt"), "txtdialStart", "Suresh Kumar", "hiddialStart", "ST02")

        Dim v = Row("select dvd_endtime, dvc_endstaffcode from dialysis_visits where dv_slno = @p0", CInt(visit))
        Assert.Equal(endTime, v("dvd_endtime"))
        Assert.Equal("ST02", v("dvc_endstaffcode"))
        ' Ending the dialysis sets P0001's DL status to Y in patient_disease_status, the same
        ' table and columns that SavePatientDiseasesStatus upserts.
        Assert.Equal("Y", Row("select pdc_status from patient_disease_status where pt_no = 'P0001' and disease_code = 'DL'")(0))
        ' The regex takes the inner text of the lblstTime label, which shows the end time in the
        ' same 12-hour minute format that was posted.
        Assert.Equal(Stamp(endTime, "dd/MM/yyyy hh:mm tt"), Regex.Match(s.Html, "id=""lblstTime""[^>]*>([^<]*)<").Groups(1).Value.Trim())
        Assert.Contains("$('#divPostAss').show();", s.Html)
    End Sub

    ' Every field of the assessment, as the nurse fills them in (the staff and doctor names with their codes).
    Private Shared ReadOnly Assessment As String() = {
        "txtWeight", "70.4", "txtWeightLoss", "2.1", "txtLBP", "128", "txtDbp", "78", "txtSiBP", "132", "txtSiDbp", "84",
        "txtStBP", "124", "txtStDbp", "76", "txtTemp", "36.7", "txtPulse", "82", "txtRespiration", "18", "cmbFinStatus", "ADN",
        "txtnursenotes", "Mild cramps in the last hour.", "txtuftaken", "2.1 L", "txtavcannulatedby", "Meera Pillai",
        "txtdialreprocessedby", "Anil Joseph", "txtbleedloss", "50 ml", "txthepqty", "4500", "txtepo", "2000", "txtIron", "50",
        "txtBloodTransfDetails", "One unit PRBC", "txtUrineOutPutDetails", "About 100 ml a day",
        "txtAVFRemoved", "Suresh Kumar", "hidAVFRemoved", "ST02", "txtCathDrBy", "Meera Pillai", "hidCatheter", "ST03",
        "txtDilysisEndDoctor", "Dr. Lakshmi Iyer", "hidDialysisEndDoctor", "DO02",
        "txtPreUrea", "110", "txtPostUrea", "35", "txtUrrRatio", "68.18"}

    <Fact>
    Public Sub SaveThenReopenAssessment()
        ' The visit has already ended, so the assessment can be saved on the first postback.
        Dim visit = PageSession.NewVisit(True, True)
        Dim s As New PageSession(visit)
        s.PostBack("btnSavePassment", Assessment)
        Assert.Contains("Data Saved Successfully", s.Messages())

        ' A fresh session reads back what was saved. The loop steps two at a time through the name
        ' and value pairs, and comparing "name=value" strings makes a failure name its field.
        s = New PageSession(visit)
        For i = 0 To Assessment.Length - 1 Step 2
            Assert.Equal(Assessment(i) & "=" & Assessment(i + 1), Assessment(i) & "=" & s.Value(Assessment(i)))
        Next
        Assert.Equal("E", s.Value("hidMode"))

        ' Only the pulse is changed. Every other field is posted with the value the page rendered,
        ' because PostBack starts from Fields().
        s.PostBack("btnSavePassment", "txtPulse", "90")
        Assert.Contains("Data Updated Successfully", s.Messages())
        ' count(*) over () puts the visit's total row count on every row, so a(1) = 1 proves the
        ' second save updated the row rather than inserting another. It is 1L because count
        ' returns a bigint.
        Dim a = Row("select hpn_pulse, count(*) over () from hd_post_assessments where dv_slno = @p0", CInt(visit))
        Assert.Equal(90, a(0))
        Assert.Equal(1L, a(1))
    End Sub

    <Fact>
    Public Sub AddGiveAndDeleteMedicine()
        Dim visit = PageSession.NewVisit(True, True)
        Dim s As New PageSession(visit)
        ' Stripping the suffix leaves the footer row's naming prefix, so the test needs no
        ' hard-coded repeater item index.
        Dim footer = s.FieldName("hidFooterMedCode").Replace("hidFooterMedCode", "")
        ' A name ending in .x makes PostBack send an image-button click with both .x and .y set.
        s.PostBack(footer & "DietListingImagebtnAdd.x", footer & "hidFooterMedCode", "IT004", footer & "txtMedDesc", "Paracetamol 500 mg Tablet",
                   footer & "txtRemarks", "After the session")
        Assert.Contains("Medicine Added", s.Messages())
        Dim m = Row("select dmn_slno, dmc_medgiven, dmc_remarks from dialysis_medications where dv_slno = @p0 and itc_code = 'IT004'", CInt(visit))
        ' A freshly added medicine is stored as not given (N), with its remark kept.
        Assert.Equal({"N", "After the session"}, {m("dmc_medgiven"), m("dmc_remarks")})
        Dim slno = m("dmn_slno").ToString()

        Dim given = Date.Today.AddHours(10).AddMinutes(15)
        ' This is the only medicine of the new visit, so the first name ending in $ChkGiven is its
        ' row; the footer's ChkGivenFooter does not match that suffix.
        Dim item = s.FieldName("ChkGiven").Replace("ChkGiven", "")
        ' The tick is sent both as the checkbox and as hidChkedTrue T, with a 12-hour time. The
        ' save then records Y, that time and the signed-in user's code, U001 here.
        s.PostBack("btnSavePassment", "txtWeight", "70", item & "ChkGiven", "on", item & "hidChkedTrue", "T",
                   item & "txtDate", Stamp(given, "dd/MM/yyyy hh:mm tt"))
        Assert.Contains("Data Saved Successfully", s.Messages())
        m = Row("select dmc_medgiven, dmd_medgiventime, dmc_usercode from dialysis_medications where dmn_slno = @p0", CInt(slno))
        Assert.Equal({"Y", given, "U001"}, {m(0), m(1), m(2)})
        ' Each rendered medicine row carries its serial number in data-slno, which the test uses
        ' to find it in the HTML.
        Assert.Contains("data-slno=""" & slno & """", s.Html)

        ' The DeleteMedicine page method answers S and removes the row at once. The held HTML
        ' still shows the row until the btnRpeaterFill postback rebinds the repeater.
        Assert.Equal("S", PageSession.CallMethod("DeleteMedicine", New With {.medSlno = slno}))
        Assert.Equal(0, PageSession.Query("select 1 from dialysis_medications where dmn_slno = @p0", CInt(slno)).Rows.Count)
        s.PostBack("btnRpeaterFill")
        Assert.DoesNotContain("data-slno=""" & slno & """", s.Html)
    End Sub

    ''' <summary>
    ''' The entry row is the repeater's first item, ctl00; saved rows follow as ctl01, ctl02 and so
    ''' on in order.
    ''' </summary>
    Private Const Entry As String = "RptDialyserUtilizationEntry$ctl00$"

    ' The entry row's fields for a dialyser.
    Private Shared Function Dialyser(ByVal brand As String, ByVal brandName As String, ByVal type As String, ByVal typeName As String,
                                     ByVal id As String, ByVal fbv As String, ByVal at As Date) As String()
        ' Brand and type are each sent as a display name plus the code in a hidden field. Blood
        ' tubings are fixed at 1 and volume at 96, and the date uses the full 12-hour form with
        ' seconds.
        Return {Entry & "hidDialyserBrand", brand, Entry & "txtDialyserBrand", brandName, Entry & "hidDialyserType", type,
                Entry & "txtDialyserType", typeName, Entry & "txtDyliserId", id, Entry & "txtBloodTubings", "1",
                Entry & "txtFBV", fbv, Entry & "txtVolPercentage", "96", Entry & "txtDialyserDate", Stamp(at, "dd/MM/yyyy hh:mm:ss tt")}
    End Function

    ''' <summary>
    ''' Yields one string per stored row in du_slno order, such as "FX-1A DB01 DT02 91 07:45".
    ''' HH24:MI keeps the comparison free of the date and seconds.
    ''' </summary>
    Private Shared Function Dialysers(ByVal visit As String) As String()
        Return PageSession.Query("select duc_dialyserid || ' ' || db_code || ' ' || dt_code || ' ' || dun_fbv || ' ' || to_char(dud_date, 'HH24:MI')
                                    from dialyser_usages where dv_slno = @p0 order by du_slno", CInt(visit)).
            Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub DialyserRowsSavedWithAssessment()
        Dim visit = PageSession.NewVisit(True, True)
        Dim at = Date.Today.AddHours(7).AddMinutes(45)
        Dim s As New PageSession(visit)
        s.PostBack(Entry & "imgSave.x", Dialyser("DB01", "Fresenius", "DT02", "High Flux", "FX-1", "90", at))
        s.PostBack(Entry & "imgSave.x", Dialyser("DB02", "Nipro", "DT01", "Low Flux", "NP-2", "80", at))
        ' Edit on ctl01, the first saved row, loads FX-1 back into the entry row.
        s.PostBack("RptDialyserUtilizationEntry$ctl01$imgEdit.x")
        Assert.Equal("FX-1", s.Value("RptDialyserUtilizationEntry_ctl00_txtDyliserId"))
        ' Saving the entry again with only ID and FBV changed replaces the row being edited rather
        ' than adding one; the other fields carry the loaded values.
        s.PostBack(Entry & "imgSave.x", Entry & "txtDyliserId", "FX-1A", Entry & "txtFBV", "91")
        ' ctl02 is the second row, NP-2, and ImageButton1 removes it, which is why NP-2 never
        ' reaches the database.
        s.PostBack("RptDialyserUtilizationEntry$ctl02$ImageButton1.x")
        ' ImageButton2 on the entry row discards what was typed: the loop below finds every entry
        ' field blank, and BB-3 is never stored.
        s.PostBack(Entry & "ImageButton2.x", Dialyser("DB03", "B. Braun", "DT01", "Low Flux", "BB-3", "70", at))
        For Each field In {"txtDialyserBrand", "hidDialyserBrand", "txtDialyserType", "hidDialyserType", "txtDyliserId", "txtFBV", "txtVolPercentage", "txtBloodTubings"}
            Assert.Equal(field & "=", field & "=" & s.Value("RptDialyserUtilizationEntry_ctl00_" & field))
        Next
        s.PostBack("btnSavePassment", "txtWeight", "70")
        Assert.Contains("Data Saved Successfully", s.Messages())
        ' After the first save, only the edited row remains, with its ID FX-1A, FBV 91 and the
        ' 07:45 time from the first entry.
        Assert.Equal({"FX-1A DB01 DT02 91 07:45"}, Dialysers(visit))

        ' Second round on the saved rows: edit the saved one and add another, then delete the first.
        s.PostBack("RptDialyserUtilizationEntry$ctl01$imgEdit.x")
        ' Editing an already stored row and saving the entry changes only its FBV. The following
        ' postback adds a second row five minutes later, at 07:50.
        s.PostBack(Entry & "imgSave.x", Entry & "txtFBV", "93")
        s.PostBack(Entry & "imgSave.x", Dialyser("DB02", "Nipro", "DT01", "Low Flux", "NP-4", "85", at.AddMinutes(5)))
        s.PostBack("btnSavePassment")
        ' The assessment row now exists, so the same button reports an update instead of a save.
        Assert.Contains("Data Updated Successfully", s.Messages())
        Assert.Equal({"FX-1A DB01 DT02 93 07:45", "NP-4 DB02 DT01 85 07:50"}, Dialysers(visit))
        ' ctl01 is now the stored FX-1A row. Deleting it and then saving removes it from
        ' dialyser_usages as well.
        s.PostBack("RptDialyserUtilizationEntry$ctl01$ImageButton1.x")
        s.PostBack("btnSavePassment")
        Assert.Equal({"NP-4 DB02 DT01 85 07:50"}, Dialysers(visit))
    End Sub

    <Fact>
    Public Sub ScheduleNextDialysis()
        Dim visit = PageSession.NewVisit(True, True)
        ' The highest serial before scheduling lets the new visit be found as dv_slno > before.
        ' This holds because the assembly attribute disables parallel tests, so no other test
        ' inserts at the same time.
        Dim before = PageSession.Query("select max(dv_slno) from dialysis_visits").Rows(0)(0)
        Dim nextDate = Date.Today.AddDays(2)
        Dim s As New PageSession(visit)
        ' The page renders the date and session disabled; its startup script enables them in the browser.
        s.PostBack("btnNewSchedule", "txtNextDialDate", Stamp(nextDate, "dd/MM/yyyy"), "txtSession", "Afternoon", "hidSession", "DS02")
        Assert.Contains("Next dialysis date added", s.Messages())
        Dim n = PageSession.Query("select dvd_date, ds_code, dvc_status from dialysis_visits where pt_no = 'P0001' and dv_slno > @p0", before)
        Assert.Equal(1, n.Rows.Count)
        ' The new visit is on the chosen date, with the session code taken from hidSession (DS02,
        ' not the name) and status N.
        Assert.Equal({nextDate, "DS02", "N"}, {n.Rows(0)(0), n.Rows(0)(1), n.Rows(0)(2)})
        ' The current visit also keeps the chosen date as its next scheduled date.
        Assert.Equal(nextDate, Row("select dvd_nextschdate from dialysis_visits where dv_slno = @p0", CInt(visit))(0))

        s = New PageSession(visit)
        Assert.Equal(Stamp(nextDate, "dd/MM/yyyy"), s.Value("txtNextDialDate"))
        Assert.Equal("Afternoon", s.Value("txtSession"))
        ' Once a next date exists, the page no longer emits the enabling script, so the date and
        ' session stay disabled.
        Assert.DoesNotContain("$('#txtNextDialDate').removeAttr('disabled');", s.Html)
    End Sub

    ''' <summary>
    ''' Contains compares literally, so this text, including its two spaces, must match the page's
    ''' script character for character.
    ''' </summary>
    Private Const DisableAll As String = "$('input, select,  textarea').attr('disabled','disabled')"

    <Fact>
    Public Sub ClosedVisitIsReadOnly()
        ' Visit 1000 already holds a saved assessment (weight 70.2, status CGH) and one medicine,
        ' IT001, so it opens in edit mode E and read-only.
        Dim s As New PageSession("1000")
        Assert.Contains(DisableAll, s.Html)
        Assert.Equal({"70.2", "CGH", "Dr. Rajesh Varma", "Suresh Kumar", "Meera Pillai", "Tolerated dialysis well, no cramps."},
                     {s.Value("txtWeight"), s.Value("cmbFinStatus"), s.Value("txtDilysisEndDoctor"), s.Value("txtAVFRemoved"),
                      s.Value("txtCathDrBy"), s.Value("txtnursenotes")})
        Assert.Equal("E", s.Value("hidMode"))
        ' A visit still in progress gets no disabling script.
        Assert.DoesNotContain(DisableAll, New PageSession(PageSession.NewVisit(True, False)).Html)

        ' The posts that the disabled inputs would send change nothing either.
        s.PostBack("btnSavePassment", "txtWeight", "71.9")
        Dim f = s.FieldName("hidFooterMedCode").Replace("hidFooterMedCode", "")
        s.PostBack(f & "DietListingImagebtnAdd.x", f & "hidFooterMedCode", "IT004", f & "txtMedDesc", "Paracetamol 500 mg Tablet")
        ' The disabling is only browser script, so Fields still sends these inputs. The stored
        ' weight staying 70.2 and IT001 staying the only medicine shows that the posts changed
        ' nothing.
        Assert.Equal({"70.2", "IT001"}, {Row("select hpn_ldprewgt from hd_post_assessments where dv_slno = 1000")(0).ToString(),
                                         Row("select string_agg(itc_code, ',') from dialysis_medications where dv_slno = 1000")(0)})
    End Sub

    <Fact>
    Public Sub WeightLoss()
        ' The arguments are strings, as the page's script sends them, and the result is 72.5 − 70
        ' = 2.5 as a string.
        Assert.Equal("2.5", PageSession.CallMethod("ClculateWeightLoss", New With {.PreWG = "72.5", .PresentWG = "70"}))
    End Sub

    ' The browser's lookups: each gives the code and name of the rows whose name holds the typed text, in any case.
    <Fact>
    Public Sub Lookups()
        ' Each case gives the method, the typed text, and the one expected code and name. The
        ' prefixes mix cases, such as "pri" and "LAK", to show that the match ignores case.
        For Each c In {({"GetStaff", "pri", "ST01", "Priya Thomas"}), ({"GetDoctors", "LAK", "DO02", "Dr. Lakshmi Iyer"}),
                       ({"GetMedicines", "sucrose", "IT003", "Iron Sucrose 100 mg Injection"}), ({"GetDialyserBrands", "nip", "DB02", "Nipro"}),
                       ({"GetDialyserTypes", "high", "DT02", "High Flux"}), ({"GetSessions", "after", "DS02", "Afternoon"})}
            ' The page method's JSON object deserialises to a dictionary of code to name.
            Dim d = CType(PageSession.CallMethod(c(0), New With {.prefix = c(1)}), Dictionary(Of String, Object))
            ' Joining every pair checks that there is exactly one match. For example, GetStaff
            ' must yield "GetStaff ST01=Priya Thomas", and a second match would add ",code=name"
            ' and fail.
            Assert.Equal(c(0) & " " & c(2) & "=" & c(3), c(0) & " " & String.Join(",", d.Select(Function(p) p.Key & "=" & p.Value.ToString())))
        Next
    End Sub
End Class
