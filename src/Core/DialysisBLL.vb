Imports Npgsql
Imports Cylaza.Sysatro.CAS.Domain

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' Holds the business methods for dialysis visits, and each one builds parameterized PostgreSQL
    ''' through the DataAccess module. The column aliases are quoted so PostgreSQL keeps their
    ''' upper-case names, and those are the names callers read. Saves that run several statements
    ''' share one connection and transaction and commit only at the end, so a thrown error leaves
    ''' nothing written.
    ''' </summary>
    Public Class DialysisBLL

#Region "Visit"

        ' The prescription the visit follows.
        Public Function GetDialysisPlan(visitNo As String) As DataTable
            ' Visit numbers arrive as text and go through Val and then CInt: "125" gives 125,
            ' "12ab" gives 12, "" or "ab" gives 0, and "3.7" rounds to 4. Unreadable input
            ' therefore becomes a lookup of visit 0. The inner join returns no row when the visit
            ' has no matching prescription.
            Return GetTable(
                "select p.dp_slno as ""DP_SLNO"", p.dpn_obprewgt as ""DPN_OBPREWGT""
                   from dialysis_visits v
                   join dialysis_prescriptions p on p.dp_slno = v.dp_slno
                  where v.dv_slno = @visit",
                New NpgsqlParameter("visit", CInt(Val(visitNo))))
        End Function

        ''' <summary>
        ''' Returns the matching visit's patient, prescription and status, or zero rows when the
        ''' number matches no visit.
        ''' </summary>
        Public Function GetDialysisVisits(visitNo As String, text2 As String) As DataTable
            Return GetTable(
                "select pt_no as ""PT_NO"", dp_slno as ""DP_SLNO"", dvc_status as ""Dvc_Status""
                   from dialysis_visits
                  where dv_slno = @visit",
                New NpgsqlParameter("visit", CInt(Val(visitNo))))
        End Function

        ' Always one row; StartTime is empty while the dialysis has not started.
        Public Function getDialStartTime(visitNo As String) As DataTable
            ' The one-row derived table is left-joined to the visit, so a row exists even when no
            ' visit matches. Coalesce turns a missing visit or unset time into an empty string
            ' instead of DBNull. The time is 24-hour, so a start at five past two in the afternoon
            ' ends in 14:05:00.
            Return GetTable(
                "select coalesce(to_char(v.dvd_starttime, 'YYYY-MM-DD HH24:MI:SS'), '') as ""StartTime""
                   from (select 1) as one
                   left join dialysis_visits v on v.dv_slno = @visit",
                New NpgsqlParameter("visit", CInt(Val(visitNo))))
        End Function

        ' Always one row; EndTime is empty while the dialysis has not ended.
        Public Function getDialEndTime(visitNo As String) As DataTable
            ' Uses the same one-row pattern, but the time is day/month/year 12-hour text, so a
            ' 14:05 end shows as 02:05 PM. Code that parses both start and end times needs two
            ' different patterns. A missing staff code also comes back as an empty string.
            Return GetTable(
                "select coalesce(to_char(v.dvd_endtime, 'DD/MM/YYYY HH12:MI AM'), '') as ""EndTime"",
                        coalesce(v.dvc_endstaffcode, '') as ""DVC_ENDSTAFFCODE""
                   from (select 1) as one
                   left join dialysis_visits v on v.dv_slno = @visit",
                New NpgsqlParameter("visit", CInt(Val(visitNo))))
        End Function

        ''' <summary>
        ''' Returns True when the update matched a visit row. The end time keeps its time part,
        ''' unlike the dates stored by the Next Dialysis methods.
        ''' </summary>
        Public Function UpdateDialEndTime(visitNo As String, endTime As DateTime, staffCode As String) As Boolean
            Return Execute(
                "update dialysis_visits set dvd_endtime = @end, dvc_endstaffcode = @staff where dv_slno = @visit",
                New NpgsqlParameter("end", endTime),
                New NpgsqlParameter("staff", staffCode),
                New NpgsqlParameter("visit", CInt(Val(visitNo)))) > 0
        End Function

        ''' <summary>
        ''' Returns the user's name, or an empty string when no user has that code. The code is
        ''' compared as given, with no number conversion.
        ''' </summary>
        Public Function GetUser(userCode As String) As String
            Dim dt As DataTable = GetTable("select usc_name from users where us_code = @user",
                                           New NpgsqlParameter("user", userCode))
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("usc_name").ToString
            End If
            Return ""
        End Function

#End Region

#Region "Lookups"

        ' Staff whose name contains searchText, or only the one with the given code.
        Public Function GetDialysisStaff(searchText As String, code As String) As DataTable
            ' With a non-empty code the name clause is false, so only that exact code can match.
            ' With an empty code the name filter applies, and because PostgreSQL's strpos finds an
            ' empty string at position 1, an empty searchText lists all staff.
            Return GetTable(
                "select st_code as ""ST_CODE"", stc_desc as ""STC_DESC""
                   from staff
                  where (@code = '' and strpos(lower(stc_desc), lower(@search)) > 0) or st_code = @code
                  order by stc_desc",
                New NpgsqlParameter("search", searchText),
                New NpgsqlParameter("code", code))
        End Function

        ''' <summary>
        ''' Each lookup here passes fixed table and column names to GetMaster; only the search text
        ''' reaches the query as a parameter.
        ''' </summary>
        Public Function GetDoctors(searchText As String) As DataTable
            Return GetMaster("doctors", "DO_CODE", "DOC_NAME", searchText)
        End Function

        Public Function GetMedicines(searchText As String) As DataTable
            Return GetMaster("items", "ITC_CODE", "ITC_DESC", searchText)
        End Function

        Public Function GetDialyserBrands(searchText As String) As DataTable
            Return GetMaster("dialyser_brands", "DB_CODE", "DBC_DESC", searchText)
        End Function

        Public Function GetDialyserTypes(searchText As String) As DataTable
            Return GetMaster("dialyser_types", "DT_CODE", "DTC_DESC", searchText)
        End Function

        Public Function GetDialysisSessions(searchText As String) As DataTable
            Return GetMaster("dialysis_sessions", "DS_CODE", "DSC_DESC", searchText)
        End Function

        ' Code and name of a master table's rows whose name contains searchText (any case), by name.
        Private Function GetMaster(table As String, code As String, name As String, searchText As String) As DataTable
            ' Table and column names cannot be SQL parameters, so they are formatted into the
            ' text, and every caller passes literals. GetDoctors("ab") becomes select DO_CODE as
            ' "DO_CODE", DOC_NAME as "DOC_NAME" from doctors where strpos(lower(DOC_NAME),
            ' lower(@search)) > 0 order by DOC_NAME. There the unquoted names fold to lower case,
            ' while the quoted aliases keep upper case. An empty search returns every row.
            Return GetTable(
                String.Format("select {1} as ""{1}"", {2} as ""{2}"" from {0} where strpos(lower({2}), lower(@search)) > 0 order by {2}",
                              table, code, name),
                New NpgsqlParameter("search", searchText))
        End Function

#End Region

#Region "Medication"

        Public Function getDialMedication(visitNo As String) As DataTable
            ' Lists the visit's medications in dmn_slno order, with the item description. The
            ' inner join drops any medication whose item code has no items row. The given time
            ' uses the same 12-hour text as the end time and is DBNull when unset.
            Return GetTable(
                "select m.dmn_slno as ""DMN_SLNO"", i.itc_desc as ""ITC_DESC"", m.dmc_remarks as ""DMC_REMARKS"",
                        m.dmc_medgiven as ""DMC_MEDGIVEN"",
                        to_char(m.dmd_medgiventime, 'DD/MM/YYYY HH12:MI AM') as ""DMD_MEDGIVENTIME"",
                        m.dmc_usercode as ""DMC_USERCODE""
                   from dialysis_medications m
                   join items i on i.itc_code = m.itc_code
                  where m.dv_slno = @visit
                  order by m.dmn_slno",
                New NpgsqlParameter("visit", CInt(Val(visitNo))))
        End Function

        ' Time and user are kept only when the medicine is given.
        Public Function SavePostAssessmentMedication(medication As DialysisMedication) As Boolean
            ' Only an upper-case Y character counts as given. Any other value is stored as "N",
            ' with NULL time and user.
            Dim given As Boolean = (medication.Medgiven = "Y"c)
            ' CObj gives both If branches the type Object, so DBNull.Value can stand in the other
            ' branch.
            Return Execute(
                "insert into dialysis_medications (dv_slno, itc_code, dmc_remarks, dmc_medgiven, dmd_medgiventime, dmc_usercode)
                 values (@visit, @item, @remarks, @given, @time, @user)",
                New NpgsqlParameter("visit", medication.DialSLNo),
                New NpgsqlParameter("item", medication.ItemCode),
                New NpgsqlParameter("remarks", medication.MediRemarks),
                New NpgsqlParameter("given", If(given, "Y", "N")),
                New NpgsqlParameter("time", If(given, CObj(medication.MedGivenTime), DBNull.Value)),
                New NpgsqlParameter("user", If(given, CObj(medication.UserCode), DBNull.Value))) > 0
        End Function

        Public Function updateMedicineGiven(medications As List(Of DialysisMedication), userCode As String) As Boolean
            ' All updates run in one transaction on one connection, so if any statement throws,
            ' the transaction is disposed uncommitted and none of the list is saved. Each row is
            ' matched by MediSlNo, and a number that matches no row changes nothing without
            ' raising an error.
            Using con As NpgsqlConnection = Connect(), tx As NpgsqlTransaction = con.BeginTransaction()
                For Each medication As DialysisMedication In medications
                    Execute(con,
                        "update dialysis_medications set dmc_medgiven = 'Y', dmd_medgiventime = @time, dmc_usercode = @user
                          where dmn_slno = @slno",
                        New NpgsqlParameter("time", medication.MedGivenTime),
                        New NpgsqlParameter("user", userCode),
                        New NpgsqlParameter("slno", medication.MediSlNo))
                Next
                tx.Commit()
            End Using
            ' True is returned whenever the commit is reached, even for an empty list, so the
            ' result does not count changed rows.
            Return True
        End Function

        Public Function DeleteMedicine(slno As String) As Boolean
            ' Returns True only when a row was deleted. The text goes through Val and CInt like
            ' the visit numbers, so unreadable text becomes 0.
            Return Execute("delete from dialysis_medications where dmn_slno = @slno",
                           New NpgsqlParameter("slno", CInt(Val(slno)))) > 0
        End Function

#End Region

#Region "Post Assessment"

        Public Function GetHDPostAssessmentDT(visitNo As String) As DataTable
            ' Returns zero rows when the visit has no assessment. The left join to doctors keeps
            ' an assessment that has no doctor, with DOC_NAME as DBNull.
            Return GetTable(
                "select a.hpn_ldprewgt as ""HPN_LDPREWGT"", a.hpn_ldpostwgt as ""HPN_LDPOSTWGT"",
                        a.hpn_ldsbp as ""HPN_LDSBP"", a.hpn_lddbp as ""HPN_LDDBP"",
                        a.hpn_sisbp as ""HPN_SISBP"", a.hpn_sidbp as ""HPN_SIDBP"",
                        a.hpn_stsbp as ""HPN_STSBP"", a.hpn_stdbp as ""HPN_STDBP"",
                        a.hpn_temprature as ""HPN_TEMPRATURE"", a.hpn_pulse as ""HPN_PULSE"", a.hpn_respiration as ""HPN_RESPIRATION"",
                        a.hpc_finalstatus as ""HPC_FINALSTATUS"", a.hpc_nursingnotes as ""HPC_NURSINGNOTES"",
                        a.hpc_uftaken as ""HPC_UFTAKEN"", a.hpc_avcannulatedby as ""HPC_AVCANNULATEDBY"",
                        a.hpc_dzreprocessedby as ""HPC_DZREPROCESSEDBY"", a.hpc_bleedfluidloss as ""HPC_BLEEDFLUIDLOSS"",
                        a.hpn_heparinqty as ""HPN_HEPARINQTY"", a.hpn_epo as ""HPN_EPO"", a.hpn_iron as ""HPN_IRON"",
                        a.hpc_transfusiondetails as ""HPC_TRANSFUSIONDETAILS"", a.hpc_urineoutputdetails as ""HPC_URINEOUTPUTDETAILS"",
                        a.hpc_avfneedleremovedby as ""HPC_AVFNEEDLEREMOVEDBY"", a.hpc_catheterdressingby as ""HPC_CATHETERDRESSINGBY"",
                        a.do_code as ""DO_CODE"", d.doc_name as ""DOC_NAME"",
                        a.hpn_preurea as ""HPN_PREUREA"", a.hpn_posturea as ""HPN_POSTUREA"", a.hpn_urr as ""HPN_URR""
                   from hd_post_assessments a
                   left join doctors d on d.do_code = a.do_code
                  where a.dv_slno = @visit",
                New NpgsqlParameter("visit", CInt(Val(visitNo))))
        End Function

        ' mode "N" inserts the assessment, "E" updates it; the visit's dialyser rows are
        ' deleted, updated or inserted by their Saved/Removed flags, all in one transaction.
        Public Function SaveUpdateHDPostAssessment(assessment As HDPostAssessment, mode As String, dialysers As List(Of DialyserUsageDTO)) As Boolean
            ' Any mode other than "E", not only "N", takes the insert branch.
            Dim sql As String
            If mode = "E" Then
                sql = "update hd_post_assessments
                          set hpn_ldprewgt = @prewgt, hpn_ldpostwgt = @postwgt, hpn_ldsbp = @sbp, hpn_lddbp = @dbp,
                              hpn_sisbp = @sisbp, hpn_sidbp = @sidbp, hpn_stsbp = @stsbp, hpn_stdbp = @stdbp,
                              hpn_temprature = @temp, hpn_pulse = @pulse, hpn_respiration = @resp,
                              hpc_finalstatus = @finalstatus, hpc_nursingnotes = @notes, hpc_uftaken = @uftaken,
                              hpc_avcannulatedby = @cannulatedby, hpc_dzreprocessedby = @reprocessedby,
                              hpc_bleedfluidloss = @bleedloss, hpn_heparinqty = @heparin, hpn_epo = @epo, hpn_iron = @iron,
                              hpc_transfusiondetails = @transfusion, hpc_urineoutputdetails = @urineoutput,
                              hpc_avfneedleremovedby = @avfremovedby, hpc_catheterdressingby = @catheterby,
                              do_code = nullif(@doctor, ''), hpn_preurea = @preurea, hpn_posturea = @posturea, hpn_urr = @urr
                        where dv_slno = @visit"
            Else
                sql = "insert into hd_post_assessments
                              (dv_slno, hpn_ldprewgt, hpn_ldpostwgt, hpn_ldsbp, hpn_lddbp, hpn_sisbp, hpn_sidbp, hpn_stsbp, hpn_stdbp,
                               hpn_temprature, hpn_pulse, hpn_respiration, hpc_finalstatus, hpc_nursingnotes, hpc_uftaken,
                               hpc_avcannulatedby, hpc_dzreprocessedby, hpc_bleedfluidloss, hpn_heparinqty, hpn_epo, hpn_iron,
                               hpc_transfusiondetails, hpc_urineoutputdetails, hpc_avfneedleremovedby, hpc_catheterdressingby,
                               do_code, hpn_preurea, hpn_posturea, hpn_urr)
                       values (@visit, @prewgt, @postwgt, @sbp, @dbp, @sisbp, @sidbp, @stsbp, @stdbp,
                               @temp, @pulse, @resp, @finalstatus, @notes, @uftaken,
                               @cannulatedby, @reprocessedby, @bleedloss, @heparin, @epo, @iron,
                               @transfusion, @urineoutput, @avfremovedby, @catheterby,
                               nullif(@doctor, ''), @preurea, @posturea, @urr)"
            End If

            ' The assessment and every dialyser change share this transaction.
            Using con As NpgsqlConnection = Connect(), tx As NpgsqlTransaction = con.BeginTransaction()
                Dim rows As Integer = Execute(con, sql,
                    New NpgsqlParameter("visit", assessment.DvSlno),
                    New NpgsqlParameter("prewgt", assessment.PreWeight),
                    New NpgsqlParameter("postwgt", assessment.PostWeight),
                    New NpgsqlParameter("sbp", assessment.SBP),
                    New NpgsqlParameter("dbp", assessment.DBP),
                    New NpgsqlParameter("sisbp", assessment.SiSBP),
                    New NpgsqlParameter("sidbp", assessment.SiDBP),
                    New NpgsqlParameter("stsbp", assessment.StSBP),
                    New NpgsqlParameter("stdbp", assessment.StDBP),
                    New NpgsqlParameter("temp", assessment.Temprature),
                    New NpgsqlParameter("pulse", assessment.Pulse),
                    New NpgsqlParameter("resp", assessment.Respiration),
                    New NpgsqlParameter("finalstatus", assessment.FinalStatus),
                    New NpgsqlParameter("notes", assessment.NurseNotes),
                    New NpgsqlParameter("uftaken", assessment.UFtaken),
                    New NpgsqlParameter("cannulatedby", assessment.AVCannulatedby),
                    New NpgsqlParameter("reprocessedby", assessment.DialProcessedBy),
                    New NpgsqlParameter("bleedloss", assessment.BleedFluidLosss),
                    New NpgsqlParameter("heparin", assessment.HeparinQty),
                    New NpgsqlParameter("epo", assessment.Epo),
                    New NpgsqlParameter("iron", assessment.Iron),
                    New NpgsqlParameter("transfusion", assessment.BloodTransfusionDetails),
                    New NpgsqlParameter("urineoutput", assessment.UrineOutputDetails),
                    New NpgsqlParameter("avfremovedby", assessment.AVFRemovedBy),
                    New NpgsqlParameter("catheterby", assessment.CatheterDoneBy),
                    New NpgsqlParameter("doctor", assessment.ProcedureDoneByDOCode),
                    New NpgsqlParameter("preurea", assessment.PreUrea),
                    New NpgsqlParameter("posturea", assessment.PostUrea),
                    New NpgsqlParameter("urr", assessment.UrrPer))
                ' An update that matches no assessment returns False here. The Using then disposes
                ' the uncommitted transaction, which rolls it back, so no dialyser row is touched
                ' either. In both statements, nullif stores an empty doctor code as NULL.
                If rows = 0 Then
                    Return False
                End If

                ' The flags are text compared with "1", and rows loaded by GetSavedDialysateData
                ' start with SAVED 1 and REMOVED 0. Saved "1" with Removed "1" deletes the row by
                ' DU_SLNO, and Saved "1" alone updates it. An unsaved entry is inserted unless
                ' Removed is "1", in which case no statement runs for it.
                For Each dialyser As DialyserUsageDTO In dialysers
                    If dialyser.Saved = "1" AndAlso dialyser.Removed = "1" Then
                        Execute(con, "delete from dialyser_usages where du_slno = @slno",
                                New NpgsqlParameter("slno", dialyser.DU_SLNO))
                    ElseIf dialyser.Saved = "1" Then
                        Execute(con,
                            "update dialyser_usages
                                set dud_date = @date, dt_code = @type, db_code = @brand, duc_dialyserid = @dialyserid,
                                    dun_bloodtubings = @tubings, dun_fbv = @fbv, dun_volpercentage = @volpercent, us_code = @user
                              where du_slno = @slno",
                            New NpgsqlParameter("date", dialyser.DUD_DATE),
                            New NpgsqlParameter("type", dialyser.DT_CODE),
                            New NpgsqlParameter("brand", dialyser.DB_CODE),
                            New NpgsqlParameter("dialyserid", dialyser.DUC_DIALYSERID),
                            New NpgsqlParameter("tubings", dialyser.DUN_BLOODTUBINGS),
                            New NpgsqlParameter("fbv", dialyser.DUN_FBV),
                            New NpgsqlParameter("volpercent", dialyser.DUN_VOLPERCENTAGE),
                            New NpgsqlParameter("user", dialyser.US_CODE),
                            New NpgsqlParameter("slno", dialyser.DU_SLNO))
                    ElseIf dialyser.Removed <> "1" Then
                        ' No du_slno is supplied in the insert. The visit and patient come from
                        ' the dialyser entry itself, not from the assessment.
                        Execute(con,
                            "insert into dialyser_usages (dv_slno, pt_no, dud_date, dt_code, db_code, duc_dialyserid,
                                                          dun_bloodtubings, dun_fbv, dun_volpercentage, us_code)
                             values (@visit, @pt, @date, @type, @brand, @dialyserid, @tubings, @fbv, @volpercent, @user)",
                            New NpgsqlParameter("visit", dialyser.DV_SLNO),
                            New NpgsqlParameter("pt", dialyser.PT_NO),
                            New NpgsqlParameter("date", dialyser.DUD_DATE),
                            New NpgsqlParameter("type", dialyser.DT_CODE),
                            New NpgsqlParameter("brand", dialyser.DB_CODE),
                            New NpgsqlParameter("dialyserid", dialyser.DUC_DIALYSERID),
                            New NpgsqlParameter("tubings", dialyser.DUN_BLOODTUBINGS),
                            New NpgsqlParameter("fbv", dialyser.DUN_FBV),
                            New NpgsqlParameter("volpercent", dialyser.DUN_VOLPERCENTAGE),
                            New NpgsqlParameter("user", dialyser.US_CODE))
                    End If
                Next
                ' Reached only after the assessment and all dialyser statements have succeeded.
                tx.Commit()
            End Using
            Return True
        End Function

        ' ("visit", "") gives that visit's dialysers, ("", "patient") all of the patient's.
        Public Function GetSavedDialysateData(visitNo As String, ptNo As String) As DataTable
            ' Slno is a display sequence from row_number, 1, 2, 3 by date and then du_slno, not
            ' the stored DU_SLNO. An empty visitNo becomes 0, so ("", "P1") matches P1's rows,
            ' while any non-zero visit ignores ptNo. The inner joins drop usages whose type or
            ' brand has no master row, and USC_NAME may be DBNull. SAVED 1 and REMOVED 0 seed the
            ' flags that SaveUpdateHDPostAssessment reads.
            Return GetTable(
                "select row_number() over (order by u.dud_date, u.du_slno) as ""Slno"",
                        u.du_slno as ""DU_SLNO"", u.dud_date as ""DUD_DATE"",
                        u.dt_code as ""DT_CODE"", t.dtc_desc as ""DTC_DESC"", u.db_code as ""DB_CODE"", b.dbc_desc as ""DBC_DESC"",
                        u.duc_dialyserid as ""DUC_DIALYSERID"", u.dun_bloodtubings as ""DUN_BLOODTUBINGS"",
                        u.dun_fbv as ""DUN_FBV"", u.dun_volpercentage as ""DUN_VOLPERCENTAGE"",
                        u.us_code as ""US_CODE"", us.usc_name as ""USC_NAME"",
                        1 as ""SAVED"", 0 as ""REMOVED"", u.pt_no as ""PT_NO"", u.dv_slno as ""DV_SLNO""
                   from dialyser_usages u
                   join dialyser_types t on t.dt_code = u.dt_code
                   join dialyser_brands b on b.db_code = u.db_code
                   left join users us on us.us_code = u.us_code
                  where u.dv_slno = @visit or (@visit = 0 and u.pt_no = @pt)
                  order by u.dud_date, u.du_slno",
                New NpgsqlParameter("visit", CInt(Val(visitNo))),
                New NpgsqlParameter("pt", ptNo))
        End Function

#End Region

#Region "Next Dialysis"

        ' No row while the visit has no next schedule; else its date and the scheduled visit's session.
        Public Function GetNextDialysisDateDatbl(visitNo As String) As DataTable
            ' The lateral subquery looks for the same patient's visit on the next scheduled date
            ' and takes the highest dv_slno when there are several. When none exists, the left
            ' joins keep the row and DSC_DESC is empty. SaveSchedule and ChangeDialVisitStatus
            ' both pass .Date, dropping the time, so these two dates can compare equal.
            Return GetTable(
                "select to_char(v.dvd_nextschdate, 'DD/MM/YYYY') as ""DVD_NEXTSCHDATE"", coalesce(s.dsc_desc, '') as ""DSC_DESC""
                   from dialysis_visits v
                   left join lateral (select n.ds_code
                                        from dialysis_visits n
                                       where n.pt_no = v.pt_no and n.dvd_date = v.dvd_nextschdate
                                       order by n.dv_slno desc
                                       limit 1) as nxt on true
                   left join dialysis_sessions s on s.ds_code = nxt.ds_code
                  where v.dv_slno = @visit and v.dvd_nextschdate is not null",
                New NpgsqlParameter("visit", CInt(Val(visitNo))))
        End Function

        ' Inserts a new visit for each entry of the list.
        Public Function SaveSchedule(visit As DialysisVisit, visits As List(Of DialysisVisit), text3 As String) As Boolean
            ' All inserts share one transaction, so a failing insert leaves none of them saved. An
            ' empty list commits nothing and still returns True. An empty DSCode is stored as NULL
            ' through nullif.
            Using con As NpgsqlConnection = Connect(), tx As NpgsqlTransaction = con.BeginTransaction()
                For Each scheduled As DialysisVisit In visits
                    Execute(con,
                        "insert into dialysis_visits (pt_no, dp_slno, dvd_date, ds_code, dvc_status, dvc_finyear, us_code)
                         values (@pt, @presc, @date, nullif(@session, ''), @status, @finyear, @user)",
                        New NpgsqlParameter("pt", scheduled.PatientNo),
                        New NpgsqlParameter("presc", scheduled.DialPrescSLNO),
                        New NpgsqlParameter("date", scheduled.DialVisitDate.Date),
                        New NpgsqlParameter("session", scheduled.DSCode),
                        New NpgsqlParameter("status", scheduled.DialVisitStatus),
                        New NpgsqlParameter("finyear", scheduled.FinYear),
                        New NpgsqlParameter("user", scheduled.UserCode))
                Next
                tx.Commit()
            End Using
            Return True
        End Function

        ' Records the next schedule date on the visit and sets its status.
        Public Function ChangeDialVisitStatus(visitNo As String, nextDate As DateTime, text3 As String, status As String) As Boolean
            ' Only the date part is stored, matching the .Date that SaveSchedule uses, so
            ' GetNextDialysisDateDatbl can find the scheduled visit by an equal dvd_date. Returns
            ' True when a visit row matched.
            Return Execute(
                "update dialysis_visits set dvd_nextschdate = @next, dvc_status = @status where dv_slno = @visit",
                New NpgsqlParameter("next", nextDate.Date),
                New NpgsqlParameter("status", status),
                New NpgsqlParameter("visit", CInt(Val(visitNo)))) > 0
        End Function

#End Region

    End Class
End Namespace
