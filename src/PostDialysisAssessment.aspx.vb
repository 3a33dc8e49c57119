Imports System.Web
Imports System.Web.Services
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core

Public Class Dialysis_PostDialysisAssessment
    Inherits System.Web.UI.Page

    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents hidMedSlno As HtmlInputHidden
    Protected WithEvents updateProgress1 As UpdateProgress
    Protected WithEvents txtDialEndTime As HtmlInputText
    Protected WithEvents lblstTime As HtmlGenericControl
    Protected WithEvents txtdialStart As HtmlInputText
    Protected WithEvents hiddialStart As HtmlInputHidden
    Protected WithEvents lblstby As HtmlGenericControl
    Protected WithEvents BtnEndDialysis As HtmlInputButton
    Protected WithEvents upd1 As UpdatePanel
    ''' <summary>
    ''' Holds the visit number taken from the VisitNo request value on first load. Every load and
    ''' save on the page is keyed by it, and because it is a hidden input it survives postbacks.
    ''' </summary>
    Protected WithEvents hidDvslno As HtmlInputHidden
    ''' <summary>
    ''' Pre-weight from the first dialysis plan row, converted with Val. It is blank when the visit
    ''' has no plan row.
    ''' </summary>
    Protected WithEvents hidPreWeight As HtmlInputHidden
    Protected WithEvents txtWeight As HtmlInputText
    Protected WithEvents txtWeightLoss As HtmlInputText
    Protected WithEvents btWeightCalc As HtmlInputButton
    Protected WithEvents txtLBP As HtmlInputText
    Protected WithEvents txtDbp As HtmlInputText
    Protected WithEvents txtSiBP As HtmlInputText
    Protected WithEvents txtSiDbp As HtmlInputText
    Protected WithEvents txtStBP As HtmlInputText
    Protected WithEvents txtStDbp As HtmlInputText
    Protected WithEvents txtnursenotes As HtmlTextArea
    Protected WithEvents txtavcannulatedby As HtmlInputText
    Protected WithEvents txthepqty As HtmlInputText
    Protected WithEvents txtIron As HtmlInputText
    Protected WithEvents txtAVFRemoved As HtmlInputText
    Protected WithEvents hidAVFRemoved As HtmlInputHidden
    Protected WithEvents txtDilysisEndDoctor As HtmlInputText
    Protected WithEvents hidDialysisEndDoctor As HtmlInputHidden
    Protected WithEvents txtPreUrea As HtmlInputText
    Protected WithEvents txtPostUrea As HtmlInputText
    Protected WithEvents txtTemp As HtmlInputText
    Protected WithEvents lblTemp As HtmlGenericControl
    Protected WithEvents txtPulse As HtmlInputText
    Protected WithEvents txtRespiration As HtmlInputText
    Protected WithEvents txtuftaken As HtmlInputText
    Protected WithEvents txtdialreprocessedby As HtmlInputText
    Protected WithEvents txtbleedloss As HtmlInputText
    Protected WithEvents txtepo As HtmlInputText
    Protected WithEvents txtCathDrBy As HtmlInputText
    Protected WithEvents hidCatheter As HtmlInputHidden
    Protected WithEvents txtUrrRatio As HtmlInputText
    Protected WithEvents txtBloodTransfDetails As HtmlTextArea
    Protected WithEvents txtUrineOutPutDetails As HtmlTextArea
    Protected WithEvents btnRpeaterFill As HtmlInputButton
    Protected WithEvents RepMedication As Repeater
    Protected WithEvents updRepeater As UpdatePanel
    Protected WithEvents cmbFinStatus As HtmlSelect
    Protected WithEvents txtNextDialDate As HtmlInputText
    Protected WithEvents txtSession As HtmlInputText
    Protected WithEvents hidSession As HtmlInputHidden
    Protected WithEvents btnNewSchedule As HtmlInputButton
    Protected WithEvents RptDialyserUtilizationEntry As Repeater
    ''' <summary>
    ''' Edit state of the dialyser entry form. It is "E" while an existing row is loaded for
    ''' editing, "0" after a row is added and "" after the form is cleared. Only "E" makes AddRow
    ''' update a row in place.
    ''' </summary>
    Protected WithEvents hdnMode As HtmlInputHidden
    Protected WithEvents RptDialyserPreviousDetails As Repeater
    Protected WithEvents btnSavePassment As HtmlInputButton
    ''' <summary>
    ''' Save mode for the post assessment. GetPostAssessment sets it to "E" when a stored record
    ''' exists and "N" otherwise, and btnSavePassment_ServerClick passes it on to
    ''' SaveUpdateHDPostAssessment.
    ''' </summary>
    Protected WithEvents hidMode As HtmlInputHidden
    Protected WithEvents updatepanel9 As UpdatePanel
    Protected WithEvents btnPrev As HtmlButton
    Protected WithEvents btnSkip As HtmlButton
    Protected WithEvents updatepanel2 As UpdatePanel
    Protected WithEvents form1 As HtmlForm

    ''' <summary>
    ''' Shared helper used throughout the page to register client script, parse dates against
    ''' explicit formats and write log entries.
    ''' </summary>
    Dim _genFun As New GenFunction
    ''' <summary>
    ''' Per-request lock flag. Page_Load sets it before any postback event handler runs, so every
    ''' handler that checks it sees the value for the current request.
    ''' </summary>
    Dim _readOnly As Boolean = False
#Region "Loading Details"
    ''' <summary>
    ''' On first request it fills all sections from the database. On every request, postbacks
    ''' included, it restores the post-dialysis UI and works out whether the visit is locked against
    ''' editing.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If (Not Page.IsPostBack) Then

            Dim _dt As DataTable
            Dim objVitBll As New VitalsBLL
            _dt = New DataTable
            Dim _dlBll As New DialysisBLL
            ' The VisitNo request value must be present, because Trim is called on it directly.
            hidDvslno.Value = Request("VisitNo").Trim
            Dim _dtvandplan As New DataTable
            _dtvandplan = _dlBll.GetDialysisPlan(Request("VisitNo").Trim)
            If _dtvandplan.Rows.Count > 0 Then
                hidPreWeight.Value = Val(_dtvandplan.Rows(0)("DPN_OBPREWGT"))
            Else
                hidPreWeight.Value = ""
            End If
            ' Order matters here. GetPostAssessment sets hidMode, which the save handler later
            ' relies on, and the medication repeater is bound before the assessment fields are
            ' filled.
            FillRepeater()
            ' Normal vital ranges for the patient in Pt_No. RangeSetting reads only the first row
            ' of the result.
            _dt = objVitBll.GetVitalsRange(Request("Pt_No"), "", "", "", "OP")
            RangeSetting(_dt)
            GetPostAssessment(hidDvslno.Value.Trim)
            nextDialysisLoad()
            FillDialysateData()

        End If
        ' Runs on postbacks too, because the controls it reveals are shown by client script and
        ' would otherwise fall back to their hidden state after each round trip.
        ExecuteScripts()


        Dim _dt1 As New DataTable
        Dim _Menu As New MenuBLL
        Dim _dtMenuDa As DataTable
        Dim _editAllowed As String = "N"
        Dim _visitStatus As String = ""
        Dim _dlBlla As New DialysisBLL
        Dim _dtdialvis = _dlBlla.GetDialysisVisits(hidDvslno.Value, "")

        If _dtdialvis IsNot Nothing AndAlso _dtdialvis.Rows.Count > 0 Then
            ' IIf evaluates both of its arguments. Reading the column is harmless here, and a null
            ' status becomes "".
            _visitStatus = IIf(IsDBNull(_dtdialvis.Rows(0)("Dvc_Status")), "", _dtdialvis.Rows(0)("Dvc_Status"))
        End If
        ' The user may edit a locked visit when any menu row carries the unique id
        ' ALLOW_DIALYSIS_ENTRY_EDIT.
        _dt1 = _Menu.GetUserMenuData(HttpContext.Current.Session("HoCode"), HttpContext.Current.Session("UserCode"), HttpContext.Current.Session("UserName"), "DL", "S", "")
        If _dt1.Rows.Count > 0 Then
            For valueintab As Integer = 0 To _dt1.Rows.Count - 1
                If _dt1.Rows(valueintab).Item("CMENU_UNIQUEID").ToString = "ALLOW_DIALYSIS_ENTRY_EDIT" Then
                    _editAllowed = "Y"

                End If


            Next

        End If

        ' A second lookup made with the same arguments. A match in either table sets the edit flag
        ' to "Y".
        _dtMenuDa = _Menu.GetUserMenuData(HttpContext.Current.Session("HoCode"), HttpContext.Current.Session("UserCode"), HttpContext.Current.Session("UserName"), "DL", "S", "")
        If _dtMenuDa.Rows.Count > 0 Then
            For valueintab As Integer = 0 To _dtMenuDa.Rows.Count - 1
                If _dtMenuDa.Rows(valueintab).Item("CMENU_UNIQUEID").ToString = "ALLOW_DIALYSIS_ENTRY_EDIT" Then
                    _editAllowed = "Y"

                End If


            Next

        End If

        ' A visit with status "C" is locked unless the user holds the edit permission. The server
        ' handlers then exit early through _readOnly, and client script disables every input,
        ' select and textarea once the document is ready.
        If _visitStatus = "C" AndAlso _editAllowed = "N" Then
            _readOnly = True
            _genFun.RunScript(Me, "$(document).ready(function() {    $('input, select,  textarea').attr('disabled','disabled'); });", False)
        End If
    End Sub

#End Region
#Region "Medicine"

    ''' <summary>
    ''' Page method called from client script to remove a medication row by its serial number. It
    ''' answers "S" when the business layer reports success and "F" on failure or on any exception,
    ''' so the caller only ever receives one of these two strings.
    ''' </summary>
    <WebMethod()> _
    Public Shared Function DeleteMedicine(ByVal medSlno As String) As String
        Try
            Dim _dlBll As New DialysisBLL
            Dim _bll As Boolean = _dlBll.DeleteMedicine(medSlno)
            If _bll Then
                Return "S"
            Else
                Return "F"
            End If
        Catch ex As Exception
            Return "F"
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Binds the visit's medications to RepMedication. It adds a User column filled with the name
    ''' that GetUser returns for each row's DMC_USERCODE, and leaves rows with a blank code without
    ''' a name.
    ''' </summary>
    Private Sub FillRepeater()
        Dim _dlBll As New DialysisBLL
        Dim _dt As New DataTable
        _dt = _dlBll.getDialMedication(hidDvslno.Value.Trim)
        _dt.Columns.Add("User")
        For Each R As DataRow In _dt.Rows
            If R("DMC_USERCODE").ToString.Trim.Length > 0 Then
                Dim u As String = _dlBll.GetUser(R("DMC_USERCODE").ToString)
                R("User") = u
            End If
            ' Commits the row edit at once, so the bound table carries no pending changes.
            _dt.AcceptChanges()
        Next
        If _dt.Rows.Count > 0 Then
            RepMedication.DataSource = _dt
            RepMedication.DataBind()
        Else
            _dt = New DataTable
            _dt.Columns.Add("ITC_DESC")
            _dt.Columns.Add("DMC_REMARKS")
            _dt.Columns.Add("DMC_MEDGIVEN")
            _dt.Columns.Add("DMN_SLNO")
            _dt.Columns.Add("User")
            RepMedication.DataSource = _dt
            RepMedication.DataBind()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Copies normal ranges onto the vital-sign inputs as data-min, data-max and data-unit
    ''' attributes for client-side range checks. It returns False and logs when the ranges table has
    ''' no first row or lacks a column. Page_Load ignores the result, so the page still loads
    ''' without ranges.
    ''' </summary>
    Private Function RangeSetting(ByVal _dt As DataTable) As Boolean
        ' uses to get vitals normal range  .. 
        Dim hset As New HospitalSettingsDto
        Dim _bll As New SettingsBLL
        ' Read outside the Try, so a failure to load hospital settings is not caught by this
        ' method's handler.
        hset = _bll.GetHospitalSettings
        Try

            txtTemp.Attributes.Add("data-min", Val(_dt.Rows(0)("TEMP_NORM_MIN")))
            txtTemp.Attributes.Add("data-max", Val(_dt.Rows(0)("TEMP_NORM_MAX")))
            ' Temperature unit comes from the hospital setting: "F" gives the superscript-o F
            ' label, and any other value gives the C label.
            txtTemp.Attributes.Add("data-unit", IIf(hset.DefaultUnitOfTemp = "F", "<sup>o</sup>F", "<sup>o</sup>C"))
            lblTemp.InnerHtml = IIf(hset.DefaultUnitOfTemp = "F", "<sup>o</sup>F", "<sup>o</sup>C")
            txtPulse.Attributes.Add("data-min", Val(_dt.Rows(0)("PULSE_NORM_MIN")))
            txtPulse.Attributes.Add("data-max", Val(_dt.Rows(0)("PULSE_NORM_MAX")))
            txtPulse.Attributes.Add("data-unit", "/min")

            txtWeight.Attributes.Add("data-min", Val(_dt.Rows(0)("WEIGHT_MIN")))
            txtWeight.Attributes.Add("data-max", Val(_dt.Rows(0)("WEIGHT_MAX")))
            txtWeight.Attributes.Add("data-unit", "/Kg")
            ' Weight loss has no stored range, so a fixed window of 0 to 100 is applied.
            txtWeightLoss.Attributes.Add("data-min", Val(0)) ' no settings table, thats why constant taken here
            txtWeightLoss.Attributes.Add("data-max", Val(100))
            txtWeightLoss.Attributes.Add("data-unit", "/Kg")

            txtRespiration.Attributes.Add("data-min", Val(_dt.Rows(0)("RESP_NORM_MIN")))
            txtRespiration.Attributes.Add("data-max", Val(_dt.Rows(0)("RESP_NORM_MAX")))
            txtRespiration.Attributes.Add("data-unit", "/min")

            txtLBP.Attributes.Add("data-min", Val(_dt.Rows(0)("SBP_NORM_MIN")))
            txtLBP.Attributes.Add("data-max", Val(_dt.Rows(0)("SBP_NORM_MAX")))
            txtLBP.Attributes.Add("data-unit", "mm Hg")
            txtDbp.Attributes.Add("data-min", Val(_dt.Rows(0)("DBP_NORM_MIN")))
            txtDbp.Attributes.Add("data-max", Val(_dt.Rows(0)("DBP_NORM_MAX")))
            txtDbp.Attributes.Add("data-unit", "mm Hg")

            ' The sitting and standing blood pressure pairs reuse the same systolic and diastolic
            ' ranges as the first pair.
            txtSiBP.Attributes.Add("data-min", Val(_dt.Rows(0)("SBP_NORM_MIN")))
            txtSiBP.Attributes.Add("data-max", Val(_dt.Rows(0)("SBP_NORM_MAX")))
            txtSiBP.Attributes.Add("data-unit", "mm Hg")
            txtSiDbp.Attributes.Add("data-min", Val(_dt.Rows(0)("DBP_NORM_MIN")))
            txtSiDbp.Attributes.Add("data-max", Val(_dt.Rows(0)("DBP_NORM_MAX")))
            txtSiDbp.Attributes.Add("data-unit", "mm Hg")


            txtStBP.Attributes.Add("data-min", Val(_dt.Rows(0)("SBP_NORM_MIN")))
            txtStBP.Attributes.Add("data-max", Val(_dt.Rows(0)("SBP_NORM_MAX")))
            txtStBP.Attributes.Add("data-unit", "mm Hg")
            txtStDbp.Attributes.Add("data-min", Val(_dt.Rows(0)("DBP_NORM_MIN")))
            txtStDbp.Attributes.Add("data-max", Val(_dt.Rows(0)("DBP_NORM_MAX")))
            txtStDbp.Attributes.Add("data-unit", "mm Hg")

            Return True

        Catch ex As Exception

            Dim _genFun As New GenFunction
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try

    End Function
#Region "Post Assessment"
    ''' <summary>
    ''' Records the dialysis end time and the staff member who ended it. It runs only when a start
    ''' time exists, the end time parses, the end is not before the start, and a staff code has been
    ''' picked.
    ''' </summary>
    Protected Sub BtnEndDialysis_ServerClick(sender As Object, e As EventArgs) Handles BtnEndDialysis.ServerClick
        If _readOnly Then Exit Sub
        Dim _dlBll As New DialysisBLL
        Dim _ptBllObj As New PatientBLL

        Dim _enddate As DateTime

        Dim _strstrtdial As String
        ' Reads the first row of the start-time lookup. An empty StartTime means dialysis has not
        ' started, and the else branch then shows the #infodiv element instead.
        _strstrtdial = _dlBll.getDialStartTime(hidDvslno.Value.Trim).Rows(0)("StartTime").ToString
        If _strstrtdial.Trim.Length > 0 Then
            ' The end time must match dd/MM/yyyy hh:mm tt, for example 02:30 PM with a two-digit
            ' day and month. Any other text stops here with an error.
            If Not _genFun.ConvertToDate(txtDialEndTime.Value.Trim, _enddate, "dd/MM/yyyy hh:mm tt") Then
                _genFun.RunScript(Me, "ShowError('Error','Error in dialysis start date');", False)
                Exit Sub
            End If
            ' The stored start string is converted with the current culture. An end time equal to
            ' the start is accepted; only a start later than the end is rejected.
            If CType(_strstrtdial, DateTime) > _enddate Then
                _genFun.RunScript(Me, "ShowError('Error','Dialysis start date is greater than end date');", False)
                Exit Sub
            ElseIf hiddialStart.Value = "" Then
                _genFun.RunScript(Me, "ShowError('Error','Please Select User');", False)
                txtdialStart.Focus()
                Exit Sub
            End If

            Dim _vnumber As String = hidDvslno.Value.Trim
            Dim _staffCode As String = hiddialStart.Value.Trim


            Dim _bln As Boolean = _dlBll.UpdateDialEndTime(_vnumber, _enddate, _staffCode)
            ' Marks the patient's disease status for "DL" with 'Y'. This runs whether or not the
            ' end-time update succeeded.
            _ptBllObj.SavePatientDiseasesStatus(Request("Pt_No"), "DL", "Y"c)
            If _bln Then
                ' Page_Load has already called ExecuteScripts in this request, before the end time
                ' was stored. Calling it again now finds the new end time and switches the page
                ' into post-assessment view.
                ExecuteScripts()
            End If

        Else
            _genFun.RunScript(Me, "$('#infodiv').show();", True)
        End If


    End Sub
    ''' <summary>
    ''' Switches the page into its post-dialysis state once an end time is stored. It shows the end
    ''' time and the name of the staff member who ended dialysis, hides the end-time entry and the
    ''' End button, and reveals the assessment section. It is called from Page_Load and from the
    ''' finally blocks of the save and medication handlers.
    ''' </summary>
    Private Sub ExecuteScripts()
        Dim _dlBll As New DialysisBLL
        ' Removing the inline display style lets the two labels show. They stay empty when no end
        ' time exists.
        lblstTime.Style.Remove("display")
        lblstby.Style.Remove("display")
        lblstTime.InnerText = _dlBll.getDialEndTime(hidDvslno.Value.Trim).Rows(0)("EndTime").ToString
        Dim _dt = New DialysisBLL().GetDialysisStaff("", "")
        ' An empty end time means dialysis is still running, so none of the view-switching scripts
        ' are registered.
        If lblstTime.InnerText.Trim.Length > 0 Then
            Dim sctcode As String = ""
            Dim stcdesc As String = ""
            sctcode = _dlBll.getDialEndTime(hidDvslno.Value.Trim).Rows(0)("DVC_ENDSTAFFCODE").ToString
            If Not IsNothing(sctcode) AndAlso sctcode.Trim.Length > 0 Then
                If Not IsNothing(_dt) Then
                    ' Resolves the staff name by matching ST_CODE in the full staff list. If there
                    ' is no match, the label is left blank.
                    Dim _fltr() As DataRow = _dt.Select("[ST_CODE]='" & sctcode & "'")
                    If Not IsNothing(_fltr) AndAlso _fltr.Count > 0 Then
                        stcdesc = _fltr(0)("STC_DESC").ToString
                    End If
                End If
            End If
            lblstby.InnerText = stcdesc
            txtdialStart.Style.Add("display", "none")
            _genFun.RunScript(Me, "$('#divPostAss').show();", True)
            _genFun.RunScript(Me, "datepickerSet();", True)
            ' datepickerSet and RecalFunctions are client functions defined in the page script.
            ' They run after the assessment section becomes visible.
            _genFun.RunScript(Me, " RecalFunctions();", True)
            _genFun.RunScript(Me, "$('#BtnEndDialysis').hide();", True)
            _genFun.RunScript(Me, "$('#txtDialEndTime').hide();", True)
            _genFun.RunScript(Me, "$('#lblDialEndTime').show();", True)
        End If
    End Sub
    ''' <summary>
    ''' Saves the post-dialysis assessment in three steps: checked medications are marked as given,
    ''' the assessment object is built from the inputs, and it is saved together with the dialyser
    ''' usage rows. Exit Sub inside the Try still runs the Finally block, so even a failed
    ''' validation ends with the medication list, view state and assessment fields reloaded from the
    ''' database.
    ''' </summary>
    Protected Sub btnSavePassment_ServerClick(sender As Object, e As EventArgs) Handles btnSavePassment.ServerClick
        If _readOnly Then Exit Sub
        Dim _dlBll As New DialysisBLL
        Dim _hdPostAsst As New HDPostAssessment
        Dim _bln As Boolean = False
        Try
            ' Present weight is the one required field.
            If Not txtWeight.Value.Trim.Length > 0 Then
                _genFun.RunScript(Me, "ShowError('Warning','" & "Enter the Present Weight!" & "' )", True)
                txtWeight.Focus()
                Exit Sub
            End If
            With _hdPostAsst
                .DvSlno = hidDvslno.Value.Trim
                If txtWeight.Value.Trim.Length > 0 Then
                    ' Numeric inputs are converted with CType, so text such as "abc" throws an
                    ' InvalidCastException. The outer Catch then logs it and shows the failure
                    ' message. Blank inputs are skipped and leave the property at its default.
                    .PreWeight = CType(txtWeight.Value.Trim, Double)
                End If
                If txtWeightLoss.Value.Trim.Length > 0 Then
                    .PostWeight = CType(txtWeightLoss.Value.Trim, Double)
                End If
                If txtDbp.Value.Trim.Length > 0 Then
                    .DBP = CType(txtDbp.Value.Trim, Integer)
                End If
                If txtLBP.Value.Trim.Length > 0 Then
                    .SBP = CType(txtLBP.Value.Trim, Integer)
                End If
                If txtSiDbp.Value.Trim.Length > 0 Then
                    .SiDBP = CType(txtSiDbp.Value.Trim, Integer)
                End If
                If txtSiBP.Value.Trim.Length > 0 Then
                    .SiSBP = CType(txtSiBP.Value.Trim, Integer)
                End If


                If txtStDbp.Value.Trim.Length > 0 Then
                    .StDBP = CType(txtStDbp.Value.Trim, Integer)
                End If
                If txtStBP.Value.Trim.Length > 0 Then
                    .StSBP = CType(txtStBP.Value.Trim, Integer)
                End If
                If txtTemp.Value.Trim.Length > 0 Then
                    .Temprature = CType(txtTemp.Value.Trim, Double)
                End If
                If txtPulse.Value.Trim.Length > 0 Then
                    .Pulse = CType(txtPulse.Value.Trim, Integer)
                End If
                If txtRespiration.Value.Trim.Length > 0 Then
                    .Respiration = CType(txtRespiration.Value.Trim, Integer)
                End If
                .FinalStatus = cmbFinStatus.Value
                .NurseNotes = txtnursenotes.Value
                .UFtaken = txtuftaken.Value
                .AVCannulatedby = txtavcannulatedby.Value
                .DialProcessedBy = txtdialreprocessedby.Value
                ' Blank bleed or fluid loss is stored as "NIL". Blank heparin, EPO and iron become
                ' 0.
                .BleedFluidLosss = IIf(txtbleedloss.Value.Trim.Length > 0, txtbleedloss.Value, "NIL")
                .HeparinQty = IIf(txthepqty.Value.Trim.Length > 0, txthepqty.Value, 0)
                .Epo = IIf(txtepo.Value.Trim.Length > 0, txtepo.Value, 0)
                .Iron = IIf(txtIron.Value.Trim.Length > 0, txtIron.Value, 0)

                .BloodTransfusionDetails = txtBloodTransfDetails.Value.Trim
                .UrineOutputDetails = txtUrineOutPutDetails.Value.Trim
                ' Staff codes are taken only when both the visible name and the hidden code are
                ' filled. Clearing the name box therefore drops the code even if the hidden value
                ' remains.
                .AVFRemovedBy = IIf(txtAVFRemoved.Value.Trim.Length > 0 AndAlso hidAVFRemoved.Value.Trim.Length > 0, hidAVFRemoved.Value.Trim, "")
                .CatheterDoneBy = IIf(txtCathDrBy.Value.Trim.Length > 0 AndAlso hidCatheter.Value.Trim.Length > 0, hidCatheter.Value.Trim, "")
                .ProcedureDoneByDOCode = hidDialysisEndDoctor.Value.Trim
                If txtPreUrea.Value.Trim.Length > 0 Then
                    .PreUrea = txtPreUrea.Value.Trim
                End If
                If txtPostUrea.Value.Trim.Length > 0 Then
                    .PostUrea = txtPostUrea.Value.Trim
                End If
                If txtUrrRatio.Value.Trim.Length > 0 Then
                    .UrrPer = txtUrrRatio.Value.Trim
                End If
            End With
            ' Medications go first. If marking them fails, the assessment and dialyser rows are
            ' not saved at all.
            _bln = updateMedication()
            If _bln = False Then
                Exit Sub
            End If
            Dim _dialListUse As New List(Of DialyserUsageDTO)
            ' Every item in the dialyser repeater is sent, including rows hidden by ItemDataBound.
            ' Each row carries its Removed and Saved flags so that removed rows still reach the
            ' business layer.
            For Each row As RepeaterItem In RptDialyserUtilizationEntry.Items
                Dim _dialUse As New DialyserUsageDTO

                With _dialUse
                    .DB_CODE = DirectCast(row.FindControl("hidDialyserBrandCode"), HtmlInputHidden).Value.Trim()
                    .DT_CODE = DirectCast(row.FindControl("hidDialyserCode"), HtmlInputHidden).Value.Trim()
                    .DU_SLNO = Val(DirectCast(row.FindControl("hidSerialNo"), HtmlInputHidden).Value.Trim())
                    .DUC_DIALYSERID = DirectCast(row.FindControl("hidDilyserID"), HtmlInputHidden).Value.Trim()
                    Dim _dialysisDate As DateTime
                    ' Row dates use dd/MM/yyyy hh:mm:ss tt, the same format AddRow stores. A bad
                    ' value throws and aborts the whole save.
                    If Not _genFun.ConvertToDate(DirectCast(row.FindControl("hidDate"), HtmlInputHidden).Value.Trim(), _dialysisDate, "dd/MM/yyyy hh:mm:ss tt") Then
                        Throw New Exception("Error on date format of repeater hiden value")

                    End If
                    .DUD_DATE = _dialysisDate
                    .DUN_BLOODTUBINGS = Val(DirectCast(row.FindControl("hidBloodTubings"), HtmlInputHidden).Value.Trim())
                    .DUN_FBV = Val(DirectCast(row.FindControl("hidFBV"), HtmlInputHidden).Value.Trim())
                    .DUN_VOLPERCENTAGE = Val(DirectCast(row.FindControl("hidVolumePercent"), HtmlInputHidden).Value.Trim())
                    .DV_SLNO = Request("VisitNo")
                    .PT_NO = Request("Pt_No")
                    .Removed = DirectCast(row.FindControl("hidRemoved"), HtmlInputHidden).Value.Trim()
                    .Saved = DirectCast(row.FindControl("HidSaved"), HtmlInputHidden).Value.Trim()
                    .US_CODE = DirectCast(row.FindControl("hidUsCode"), HtmlInputHidden).Value.Trim()

                End With
                _dialListUse.Add(_dialUse)
            Next
            ' hidMode decides the save: "N" when GetPostAssessment found no stored record, "E"
            ' when it did.
            _bln = _dlBll.SaveUpdateHDPostAssessment(_hdPostAsst, hidMode.Value.Trim, _dialListUse)
            If _bln Then
                If hidMode.Value = "N" Then
                    ' The Save button is disabled after a successful save in either mode. The only
                    ' difference between the two branches is the message text.
                    btnSavePassment.Disabled = True
                    _genFun.RunScript(Me, "ShowError('Info','" & "Data Saved Successfully " & "');", True)
                Else
                    btnSavePassment.Disabled = True
                    _genFun.RunScript(Me, "ShowError('Info','" & "Data Updated Successfully " & "');", True)
                End If
                ' Rebinds both dialyser repeaters so the freshly saved rows and the patient
                ' history reflect the database.
                FillDialysateData()
            Else
                _genFun.RunScript(Me, "$('#txtWeight').focus();", False)
                _genFun.RunScript(Me, "ShowError('Error','" & "Failed to save post assessment " & "');", True)
            End If

        Catch ex As Exception
            _genFun.AddToLogFile("btnSavePassment_ServerClick in Post DialysisAssessment", ex, "", "")

            _genFun.RunScript(Me, "ShowError('Error','Failed to save post assessment error->" & ex.Message.ToString & " ');", False)
        Finally

            ' Reload order: the medication repeater first, then the view switch, then the
            ' assessment fields. GetPostAssessment also resets hidMode to "E" once a record
            ' exists.
            FillRepeater()
            ExecuteScripts()
            GetPostAssessment(hidDvslno.Value)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the assessment inputs from the stored record for the visit and sets hidMode. A zero in
    ''' a numeric vital shows as blank, while a missing drug or urea value shows as 0.
    ''' </summary>
    Private Sub GetPostAssessment(ByVal dvslno As String)
        Dim _dlBll As New DialysisBLL
        Dim _dt As New DataTable

        _dt = _dlBll.GetHDPostAssessmentDT(dvslno)
        If _dt.Rows.Count > 0 Then
            ' These columns are compared with 0 without a DBNull check, so they must hold a value.
            ' The standing and sitting pairs below check for DBNull first and keep the current
            ' input value when null.
            txtWeight.Value = IIf(_dt.Rows(0)("HPN_LDPREWGT") = 0, "", _dt.Rows(0)("HPN_LDPREWGT"))
            txtWeightLoss.Value = IIf(_dt.Rows(0)("HPN_LDPOSTWGT") = 0, "", _dt.Rows(0)("HPN_LDPOSTWGT"))


            txtDbp.Value = IIf(_dt.Rows(0)("HPN_LDDBP") = 0, "", _dt.Rows(0)("HPN_LDDBP"))
            txtLBP.Value = IIf(_dt.Rows(0)("HPN_LDSBP") = 0, "", _dt.Rows(0)("HPN_LDSBP"))

            If Not IsDBNull(_dt.Rows(0)("HPN_STDBP")) Then
                txtStDbp.Value = IIf(_dt.Rows(0)("HPN_STDBP") = 0, "", _dt.Rows(0)("HPN_STDBP"))
            End If
            If Not IsDBNull(_dt.Rows(0)("HPN_STSBP")) Then
                txtStBP.Value = IIf(_dt.Rows(0)("HPN_STSBP") = 0, "", _dt.Rows(0)("HPN_STSBP"))
            End If

            If Not IsDBNull(_dt.Rows(0)("HPN_SIDBP")) Then
                txtSiDbp.Value = IIf(_dt.Rows(0)("HPN_SIDBP") = 0, "", _dt.Rows(0)("HPN_SIDBP"))
            End If
            If Not IsDBNull(_dt.Rows(0)("HPN_SISBP")) Then
                txtSiBP.Value = IIf(_dt.Rows(0)("HPN_SISBP") = 0, "", _dt.Rows(0)("HPN_SISBP"))
            End If


            txtTemp.Value = IIf(_dt.Rows(0)("HPN_TEMPRATURE") = 0, "", _dt.Rows(0)("HPN_TEMPRATURE"))
            txtPulse.Value = IIf(_dt.Rows(0)("HPN_PULSE") = 0, "", _dt.Rows(0)("HPN_PULSE"))
            txtRespiration.Value = IIf(_dt.Rows(0)("HPN_RESPIRATION") = 0, "", _dt.Rows(0)("HPN_RESPIRATION"))

            cmbFinStatus.Value = _dt.Rows(0)("HPC_FINALSTATUS").ToString
            txtnursenotes.Value = IIf(IsDBNull(_dt.Rows(0)("HPC_NURSINGNOTES")), "", _dt.Rows(0)("HPC_NURSINGNOTES"))
            txtuftaken.Value = IIf(IsDBNull(_dt.Rows(0)("HPC_UFTAKEN")), "", _dt.Rows(0)("HPC_UFTAKEN"))
            txtavcannulatedby.Value = IIf(IsDBNull(_dt.Rows(0)("HPC_AVCANNULATEDBY")), "", _dt.Rows(0)("HPC_AVCANNULATEDBY"))
            txtdialreprocessedby.Value = IIf(IsDBNull(_dt.Rows(0)("HPC_DZREPROCESSEDBY")), "", _dt.Rows(0)("HPC_DZREPROCESSEDBY"))
            txtbleedloss.Value = IIf(IsDBNull(_dt.Rows(0)("HPC_BLEEDFLUIDLOSS")), "", _dt.Rows(0)("HPC_BLEEDFLUIDLOSS"))
            ' Unlike the vitals, a null heparin, EPO or iron value is shown as 0 rather than
            ' blank.
            txthepqty.Value = IIf(IsDBNull(_dt.Rows(0)("HPN_HEPARINQTY")), 0, _dt.Rows(0)("HPN_HEPARINQTY"))

            txtepo.Value = IIf(IsDBNull(_dt.Rows(0)("HPN_EPO")), 0, _dt.Rows(0)("HPN_EPO"))
            txtIron.Value = IIf(IsDBNull(_dt.Rows(0)("HPN_IRON")), 0, _dt.Rows(0)("HPN_IRON"))

            If Not IsDBNull(_dt.Rows(0)("HPC_TRANSFUSIONDETAILS")) Then
                txtBloodTransfDetails.Value = _dt.Rows(0)("HPC_TRANSFUSIONDETAILS")
            Else
                txtBloodTransfDetails.Value = ""
            End If
            If Not IsDBNull(_dt.Rows(0)("HPC_URINEOUTPUTDETAILS")) Then
                txtUrineOutPutDetails.Value = _dt.Rows(0)("HPC_URINEOUTPUTDETAILS")
            Else
                txtUrineOutPutDetails.Value = ""
            End If
            ' For the staff fields, the hidden input gets the stored code and the visible box gets
            ' the matching STC_DESC from the staff list. If the code is no longer found, the box
            ' is blank but the code is kept.
            If Not IsDBNull(_dt.Rows(0)("HPC_AVFNEEDLEREMOVEDBY")) AndAlso _dt.Rows(0)("HPC_AVFNEEDLEREMOVEDBY").ToString.Trim.Length > 0 Then
                hidAVFRemoved.Value = _dt.Rows(0)("HPC_AVFNEEDLEREMOVEDBY")
                Dim _sttbrem As DataTable = _dlBll.GetDialysisStaff("", _dt.Rows(0)("HPC_AVFNEEDLEREMOVEDBY").ToString.Trim)
                txtAVFRemoved.Value = IIf(_sttbrem.Rows.Count > 0, _sttbrem.Rows(0)("STC_DESC"), "")
            Else
                hidAVFRemoved.Value = ""
                txtAVFRemoved.Value = ""
            End If
            If Not IsDBNull(_dt.Rows(0)("HPC_CATHETERDRESSINGBY")) AndAlso _dt.Rows(0)("HPC_CATHETERDRESSINGBY").ToString.Trim.Length > 0 Then
                hidCatheter.Value = _dt.Rows(0)("HPC_CATHETERDRESSINGBY")
                Dim _sttbrcatth As DataTable = _dlBll.GetDialysisStaff("", _dt.Rows(0)("HPC_CATHETERDRESSINGBY").ToString.Trim)
                txtCathDrBy.Value = IIf(_sttbrcatth.Rows.Count > 0, _sttbrcatth.Rows(0)("STC_DESC"), "")
            Else
                txtCathDrBy.Value = ""
                hidCatheter.Value = ""
            End If
            ' The doctor's code and name are filled together. When DO_CODE is null both fields
            ' keep whatever they held before.
            If Not IsDBNull(_dt.Rows(0)("DO_CODE")) Then
                hidDialysisEndDoctor.Value = _dt.Rows(0)("DO_CODE")
                txtDilysisEndDoctor.Value = _dt.Rows(0)("DOC_NAME")
            End If

            txtPreUrea.Value = IIf(IsDBNull(_dt.Rows(0)("HPN_PREUREA")), 0, _dt.Rows(0)("HPN_PREUREA"))
            txtPostUrea.Value = IIf(IsDBNull(_dt.Rows(0)("HPN_POSTUREA")), 0, _dt.Rows(0)("HPN_POSTUREA"))
            txtUrrRatio.Value = IIf(IsDBNull(_dt.Rows(0)("HPN_URR")), 0, _dt.Rows(0)("HPN_URR"))

            ' A stored record exists, so the next save runs as an update.
            hidMode.Value = "E"

        Else
            hidMode.Value = "N"
        End If
    End Sub


    ''' <summary>
    ''' Marks as given every medication row whose hidChkedTrue value is "T", stamping each with its
    ''' txtDate time and the session user in a single update call. It returns True when nothing is
    ''' checked or the update succeeds. It returns False on the first unparsable date, on a failed
    ''' update or on an exception.
    ''' </summary>
    Private Function updateMedication() As Boolean
        Dim _dlBll As New DialysisBLL
        Dim _bln As Boolean
        Dim _listmedication As New List(Of DialysisMedication)
        _bln = True
        Try

            If RepMedication.Items.Count > 0 Then
                For Each row As RepeaterItem In RepMedication.Items
                    Dim _medgiventime As DateTime = Nothing
                    Dim _mdsln As HiddenField
                    Dim _chked As HiddenField
                    _mdsln = CType(row.FindControl("hidSlno"), HiddenField)
                    _chked = CType(row.FindControl("hidChkedTrue"), HiddenField)
                    Dim _date As HtmlInputText = CType(row.FindControl("txtDate"), HtmlInputText)
                    If _chked.Value.Trim = "T" Then
                        ' One bad date rejects the whole batch before anything is written.
                        If Not _genFun.ConvertToDate(_date.Value.Trim(), _medgiventime, "dd/MM/yyyy hh:mm tt") Then
                            _genFun.RunScript(Me, "ShowError('Error','Error in dialysis medicicne given date');", False)
                            Return False
                        End If

                        Dim _medication As New DialysisMedication
                        _medication.MediSlNo = _mdsln.Value.Trim
                        _medication.MedGivenTime = _medgiventime
                        _listmedication.Add(_medication)

                    End If
                Next

                If _listmedication.Count > 0 Then
                    Dim _user As String = Session("UserCode").ToString
                    _bln = _dlBll.updateMedicineGiven(_listmedication, _user)
                End If
                ' Only the failure case needs action here: an error message is shown and False is
                ' returned.
                If _bln Then
                Else
                    _genFun.RunScript(Me, "ShowError('Error','Failed To Update Medicine ');", True)

                End If

            End If
            Return _bln
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        Finally
            ' Restores the post-dialysis view on every exit path, including the early Return.
            ExecuteScripts()
        End Try
    End Function
#End Region
#Region "Next Dialysis"
    ''' <summary>
    ''' Shows the next scheduled dialysis date and session for the visit. When several rows come
    ''' back, the loop leaves the last row's values in place. A row with a null date blanks both
    ''' fields.
    ''' </summary>
    Private Sub nextDialysisLoad()
        Dim _dlBll As New DialysisBLL
        Dim _dt As DataTable
        _dt = _dlBll.GetNextDialysisDateDatbl(hidDvslno.Value.Trim)
        If Not IsNothing(_dt) AndAlso _dt.Rows.Count > 0 Then
            For Each _dr As DataRow In _dt.Rows
                If IsDBNull(_dr("DVD_NEXTSCHDATE")) Then
                    txtNextDialDate.Value = ""
                    txtSession.Value = ""

                Else
                    txtNextDialDate.Value = _dr("DVD_NEXTSCHDATE")
                    txtSession.Value = _dr("DSC_DESC")
                End If
            Next
        Else
            ' With no schedule row, the date and session inputs are enabled and the new-schedule
            ' button is shown, so the user can create the next visit with
            ' btnNewSchedule_ServerClick.
            txtNextDialDate.Value = ""
            _genFun.RunScript(Me, "$('#txtNextDialDate').removeAttr('disabled');", True)
            txtSession.Value = ""
            _genFun.RunScript(Me, "$('#txtSession').removeAttr('disabled');", True)
            _genFun.RunScript(Me, "$('#btnNewSchedule').show();", True)
            _genFun.RunScript(Me, "datePickerNewDialSchedule();", True)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Handles the footer add row of the medication repeater. It needs a medicine code from the
    ''' footer lookup and rejects a medicine whose description is already listed. If the Given box
    ''' is checked it also needs a valid given time, and it then saves the row and rebinds the list.
    ''' </summary>
    Protected Sub RepMedication_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles RepMedication.ItemCommand
        If _readOnly Then Exit Sub
        Dim _dlBll As DialysisBLL
        Dim _medication As New DialysisMedication
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim _bln As Boolean = False
        _dlBll = New DialysisBLL
        dt.Columns.Add("slno")
        dt.Columns.Add("ITC_DESC")

        Dim _medgiventime As DateTime = Nothing
        Select Case e.CommandName
            Case "AddRow"
                Dim _hidcode As HtmlInputHidden
                Dim _txtRema As HtmlInputText
                Dim _chked As HtmlInputCheckBox
                Dim _txtdate As HtmlInputText
                Dim sln, _ir As Integer
                sln = 0
                Try
                    _hidcode = CType(e.Item.FindControl("hidFooterMedCode"), HtmlInputHidden)
                    _txtRema = CType(e.Item.FindControl("txtRemarks"), HtmlInputText)
                    _chked = CType(e.Item.FindControl("ChkGivenFooter"), HtmlInputCheckBox)
                    _txtdate = CType(e.Item.FindControl("txtDate"), HtmlInputText)
                    ' hidFooterMedCode is filled by the client-side medicine lookup. Typed text
                    ' without a picked code is refused.
                    If _hidcode.Value.Trim.Length <= 0 Then
                        _genFun.RunScript(Me, "$('[id$=_txtMedDesc]').focus();", False)
                        _genFun.RunScript(Me, "ShowError('Warning','" & "Please enter a medicine " & "');", False)
                        _genFun.RunScript(Me, "$('[id$=_txtMedDesc]').focus();", False)
                        Exit Sub
                    End If
                    dt.Clear()
                    ' Collects the description of each listed medicine from hdnMediName so
                    ' duplicates can be checked by name.
                    For _ir = 0 To RepMedication.Items.Count - 1
                        dr = dt.NewRow
                        sln = sln + 1
                        dr("slno") = sln
                        Dim hidsd As HtmlInputHidden = RepMedication.Items(_ir).FindControl("hdnMediName")
                        dr("ITC_DESC") = hidsd.Value
                        dt.Rows.Add(dr)

                    Next
                    ' The last child of the repeater is its footer item, which holds the add-row
                    ' inputs.
                    Dim u As Control = RepMedication.Controls(RepMedication.Controls.Count - 1).Controls(0)
                    Dim txtchksd As HtmlInputText = CType(u.FindControl("txtMedDesc"), HtmlInputText)
                    ' Single quotes are doubled for the DataTable filter: a description written as
                    ' Vit 'B' is searched as Vit ''B''. Any existing row with the same description
                    ' blocks the add.
                    If dt.Select("ITC_DESC='" & txtchksd.Value.Replace("'", "''") & "'").Count = 0 Then
                        dr = dt.NewRow
                        sln = sln + 1
                        dr("slno") = sln
                    Else
                        _genFun.RunScript(Me, "ShowError('Warning','" & "Medicine details  already added" & "');", False)
                        Exit Sub
                    End If
                    _medication.DialSLNo = hidDvslno.Value.Trim
                    _medication.ItemCode = _hidcode.Value.Trim
                    _medication.MediRemarks = _txtRema.Value.Trim
                    ' Only checked rows get Medgiven 'Y', a given time in dd/MM/yyyy hh:mm tt and
                    ' the user code. Unchecked rows are saved without them.
                    If _chked.Checked Then
                        _medication.Medgiven = "Y"c
                        If Not _genFun.ConvertToDate(_txtdate.Value.Trim(), _medgiventime, "dd/MM/yyyy hh:mm tt") Then
                            _genFun.RunScript(Me, "ShowError('Error','Error in medicine given date ');", False)
                            Exit Sub
                        End If
                        _medication.MedGivenTime = _medgiventime
                        _medication.UserCode = Session("UserCode").ToString

                    End If
                    _bln = _dlBll.SavePostAssessmentMedication(_medication)
                    ' The list is rebound from the database whatever the save result, so it always
                    ' shows the stored rows.
                    FillRepeater()
                    If _bln Then
                        _genFun.RunScript(Me, "ShowError('Info','" & "Medicine Added " & "');", False)
                    Else
                        _genFun.RunScript(Me, "ShowError('Error','" & "Failed To Add Medicine " & "');", False)
                    End If
                Catch ex As Exception
                    _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
                    _genFun.RunScript(Me, "ShowError('Error','Failed to save Medication error->" & ex.Message.ToString & " ');", False)
                Finally
                    ExecuteScripts()
                End Try
        End Select
    End Sub
    ''' <summary>
    ''' Rebinds the medication list from the database. Client script can trigger this after changing
    ''' medications through DeleteMedicine.
    ''' </summary>
    Protected Sub btnRpeaterFill_ServerClick(sender As Object, e As EventArgs) Handles btnRpeaterFill.ServerClick
        FillRepeater()
    End Sub
    ''' <summary>
    ''' Creates the next dialysis visit for the patient from the current visit's patient and
    ''' prescription, the chosen session and the next date, then updates the current visit's status
    ''' with that date. It does nothing when the current visit cannot be found.
    ''' </summary>
    Protected Sub btnNewSchedule_ServerClick(sender As Object, e As EventArgs) Handles btnNewSchedule.ServerClick
        If _readOnly Then Exit Sub
        Dim _dialvismastbll As DialysisBLL
        Dim _dialvismastdto As New DialysisVisit
        _dialvismastbll = New DialysisBLL
        Dim _dialvisitlstdt As DataTable
        Dim _dialdto As New Dialysis
        _dialvisitlstdt = _dialvismastbll.GetDialysisVisits(hidDvslno.Value, "")
        If Not IsNothing(_dialvisitlstdt) Then
            If _dialvisitlstdt.Rows.Count > 0 Then
                Dim drPatientDetail As DataRow
                drPatientDetail = _dialvisitlstdt.Rows(0)
                _dialdto.lstScheduleDate = New List(Of DialysisVisit)
                ' Null patient number and prescription serial fall back to "" and 0.
                _dialvismastdto.PatientNo = IIf(Not IsDBNull(drPatientDetail("PT_NO")), drPatientDetail("PT_NO"), "")
                _dialvismastdto.DialPrescSLNO = IIf(Not IsDBNull(drPatientDetail("DP_SLNO")), drPatientDetail("DP_SLNO"), 0)
                _dialvismastdto.UserCode = Session("UserCode").ToString
                _dialvismastdto.FinYear = "0001"
                _dialvismastdto.DialVisitStatus = "N"
                _dialvismastdto.DSCode = hidSession.Value
                If txtNextDialDate.Value <> "" Then
                    ' The property is passed ByRef, so Visual Basic copies the parsed date back
                    ' into DialVisitDate. A blank date skips parsing and leaves the DTO's default
                    ' value.
                    If Not _genFun.ConvertToDate(txtNextDialDate.Value, _dialvismastdto.DialVisitDate, "dd/MM/yyyy") Then
                        _genFun.RunScript(Me, "ShowError('Error','Error in next dialysis date');", True)
                        Exit Sub
                    End If
                End If
                _dialdto.lstScheduleDate.Add(_dialvismastdto)
                Dim IsSaved = _dialvismastbll.SaveSchedule(_dialvismastdto, _dialdto.lstScheduleDate, "")
                If IsSaved Then
                    ' The status change runs only after the schedule is saved, and it uses the
                    ' date just stored on the new visit.
                    _dialvismastbll.ChangeDialVisitStatus(hidDvslno.Value, _dialvismastdto.DialVisitDate, "", "N")
                    _genFun.RunScript(Me, "ShowError('','Next dialysis date added');", True)
                    btnNewSchedule.Disabled = True
                Else
                    _genFun.RunScript(Me, "ShowError('Error','Unable to save schedule');", True)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Page method that returns pre-weight minus present weight as text. Val reads only a leading
    ''' number, so "72.5" and "70kg" give 2.5, a non-numeric value counts as 0, and a present weight
    ''' above the pre-weight yields a negative result.
    ''' </summary>
    <WebMethod()>
    Public Shared Function ClculateWeightLoss(ByVal PreWG As String, ByVal PresentWG As String) As String
        Dim _genFun As New GenFunction
        Try
            Dim _lossWte As String = Val(PreWG) - Val(PresentWG)

            Return _lossWte

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFun.RunScript("ShowError('Error','Unable to Calculate Weight Loss ');", True, False)
            Return ""
        End Try
    End Function
#Region "Lookups"
    ' The browser's lookups: code and name of each master row whose name holds the typed text.
    <WebMethod()>
    Public Shared Function GetStaff(ByVal prefix As String) As Dictionary(Of String, String)
        Return ToLookup(New DialysisBLL().GetDialysisStaff(prefix, ""))
    End Function
    <WebMethod()>
    Public Shared Function GetDoctors(ByVal prefix As String) As Dictionary(Of String, String)
        Return ToLookup(New DialysisBLL().GetDoctors(prefix))
    End Function
    <WebMethod()>
    Public Shared Function GetMedicines(ByVal prefix As String) As Dictionary(Of String, String)
        Return ToLookup(New DialysisBLL().GetMedicines(prefix))
    End Function
    <WebMethod()>
    Public Shared Function GetDialyserBrands(ByVal prefix As String) As Dictionary(Of String, String)
        Return ToLookup(New DialysisBLL().GetDialyserBrands(prefix))
    End Function
    <WebMethod()>
    Public Shared Function GetDialyserTypes(ByVal prefix As String) As Dictionary(Of String, String)
        Return ToLookup(New DialysisBLL().GetDialyserTypes(prefix))
    End Function
    <WebMethod()>
    Public Shared Function GetSessions(ByVal prefix As String) As Dictionary(Of String, String)
        Return ToLookup(New DialysisBLL().GetDialysisSessions(prefix))
    End Function
    ''' <summary>
    ''' Turns a lookup table into a code-to-name map, with the first column as key and the second as
    ''' value. Each lookup therefore depends on column order, and a repeated code in the first
    ''' column makes ToDictionary throw.
    ''' </summary>
    Private Shared Function ToLookup(ByVal _dt As DataTable) As Dictionary(Of String, String)
        Return _dt.Rows.Cast(Of DataRow).ToDictionary(Function(r) r(0).ToString, Function(r) r(1).ToString)
    End Function
#End Region
    ''' <summary>
    ''' Binds the current visit's dialyser usage rows to the entry repeater and the patient's usage
    ''' history to the read-only repeater. If the second query fails, the first binding has already
    ''' happened; the error is logged and a message shown.
    ''' </summary>
    Private Sub FillDialysateData()
        Try

            Dim _dialysiteDT As New DataTable

            _dialysiteDT = New DialysisBLL().GetSavedDialysateData(Request("VisitNo"), "")
            RptDialyserUtilizationEntry.DataSource = _dialysiteDT
            RptDialyserUtilizationEntry.DataBind()

            _dialysiteDT = New DialysisBLL().GetSavedDialysateData("", Request("Pt_No"))
            RptDialyserPreviousDetails.DataSource = _dialysiteDT
            RptDialyserPreviousDetails.DataBind()

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFun.RunScript(Me, "ShowError('Error','Error on loading dialysate data');", True)
        End Try
    End Sub
    ''' <summary>
    ''' Edits the dialyser usage grid entirely in memory: each command rebuilds a DataTable from the
    ''' rendered items' hidden fields and rebinds it, and nothing is written until
    ''' btnSavePassment_ServerClick. The entry fields live in the repeater's first item, reached
    ''' through Controls(0).Controls(0). Commands: AddRow adds or updates a row, EditRow loads a row
    ''' into the entry fields, DeleteRow flags a row removed, and ClearTxt resets the entry fields.
    ''' </summary>
    Protected Sub RptDialyserUtilizationEntry_ItemCommand(source As Object, e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles RptDialyserUtilizationEntry.ItemCommand
        Try
            Dim _date As New DateTime
            Dim _dt As New DataTable
            Dim dr As DataRow
            Dim rcnt As Integer
            Dim i As Integer
            Dim j As Integer
            Dim _bllDate As DateTime
            Dim m As Integer
            Dim _bllDate2 As DateTime
            Dim _bllDate3 As DateTime

            rcnt = 0
            _dt.Columns.Add("Slno")
            _dt.Columns.Add("DU_SLNO")
            _dt.Columns.Add("DUD_DATE")
            _dt.Columns.Add("PT_NO")
            _dt.Columns.Add("DV_SLNO")
            _dt.Columns.Add("DT_CODE")
            _dt.Columns.Add("DB_CODE")
            _dt.Columns.Add("DUC_DIALYSERID")
            _dt.Columns.Add("DUN_BLOODTUBINGS")
            _dt.Columns.Add("DUN_FBV")
            _dt.Columns.Add("DUN_VOLPERCENTAGE")
            _dt.Columns.Add("US_CODE")
            _dt.Columns.Add("USC_NAME")
            _dt.Columns.Add("DTC_DESC")
            _dt.Columns.Add("DBC_DESC")
            _dt.Columns.Add("SAVED")
            _dt.Columns.Add("REMOVED")
            Select Case e.CommandName
                Case "AddRow"

                    Dim u As Control = RptDialyserUtilizationEntry.Controls(0).Controls(0)

                    ' Checks run in a fixed order and stop at the first failure, focusing the
                    ' offending field on the dialyser tab. Each code field needs both its text and
                    ' its hidden code. FBV, blood tubings and volume percent must be above zero
                    ' after Val.
                    If (CType(u.FindControl("txtDialyserBrand"), HtmlInputText).Value.Trim.Length <= 0 Or CType(u.FindControl("hidDialyserBrand"), HtmlInputHidden).Value.Trim.Length <= 0) Then
                        _genFun.RunScript(Me, "ShowError('Warning','Dialyzer Type cannot be blank ');", False)
                        _genFun.RunScript(Me, "$('#tab2').click();$('#RptDialyserUtilizationEntry_txtDialyserBrand').focus();", True)
                        CType(u.FindControl("txtDialyserBrand"), HtmlInputText).Focus()
                        Exit Sub
                    ElseIf (CType(u.FindControl("txtDialyserType"), HtmlInputText).Value.Trim.Length <= 0 Or CType(u.FindControl("hidDialyserType"), HtmlInputHidden).Value.Trim.Length <= 0) Then
                        _genFun.RunScript(Me, "ShowError('Warning','Dialysate Type cannot be blank ');", False)
                        _genFun.RunScript(Me, "$('#tab2').click();$('#RptDialyserUtilizationEntry_txtDialyserType').focus();", True)
                        CType(u.FindControl("txtDialyserType"), HtmlInputText).Focus()
                        Exit Sub
                    ElseIf (CType(u.FindControl("txtDyliserId"), HtmlInputText).Value.Trim.Length <= 0) Then
                        _genFun.RunScript(Me, "ShowError('Warning','Dialyser ID cannot be blank ');", False)
                        _genFun.RunScript(Me, "$('#tab2').click();$('#RptDialyserUtilizationEntry_txtDyliserId').focus();", True)
                        CType(u.FindControl("txtDyliserId"), HtmlInputText).Focus()
                        Exit Sub
                    ElseIf (Val(CType(u.FindControl("txtFBV"), HtmlInputText).Value) <= 0) Then
                        _genFun.RunScript(Me, "ShowError('Warning','FBV must be grater than zero');", False)
                        _genFun.RunScript(Me, "$('#tab2').click();$('#RptDialyserUtilizationEntry_txtFBV').focus();", True)
                        CType(u.FindControl("txtFBV"), HtmlInputText).Focus()
                        Exit Sub
                    ElseIf (Val(CType(u.FindControl("txtBloodTubings"), HtmlInputText).Value) <= 0) Then
                        _genFun.RunScript(Me, "ShowError('Warning','Blood Tubings must be grater than zero');", False)
                        _genFun.RunScript(Me, "$('#tab2').click();$('#RptDialyserUtilizationEntry_txtBloodTubings').focus();", True)
                        CType(u.FindControl("txtBloodTubings"), HtmlInputText).Focus()
                        Exit Sub
                    ElseIf (Val(CType(u.FindControl("txtVolPercentage"), HtmlInputText).Value) <= 0) Then
                        _genFun.RunScript(Me, "ShowError('Warning','Volume % must be grater than zero');", False)
                        _genFun.RunScript(Me, "$('#tab2').click();$('#RptDialyserUtilizationEntry_txtVolPercentage').focus();", True)
                        CType(u.FindControl("txtVolPercentage"), HtmlInputText).Focus()
                        Exit Sub
                    ElseIf (CType(u.FindControl("txtDialyserDate"), HtmlInputText).Value.Trim.Length <= 0) Then
                        _genFun.RunScript(Me, "ShowError('Warning','Date cannot be blank ');", False)
                        _genFun.RunScript(Me, "$('#tab2').click();$('#RptDialyserUtilizationEntry_txtDialyserDate').focus();", True)
                        CType(u.FindControl("txtDialyserDate"), HtmlInputText).Focus()
                        Exit Sub
                    ElseIf (_genFun.ConvertToDate(CType(u.FindControl("txtDialyserDate"), HtmlInputText).Value.Trim, _date, "dd/MM/yyyy hh:mm:ss tt") = False) Then
                        _genFun.RunScript(Me, "ShowError('Warning','Enter a valid date format ');", False)
                        _genFun.RunScript(Me, "$('#tab2').click();$('#RptDialyserUtilizationEntry_txtDialyserDate').focus();", True)
                        CType(u.FindControl("txtDialyserDate"), HtmlInputText).Focus()
                        Exit Sub
                    End If

                    Dim _rpeater As Repeater = RptDialyserUtilizationEntry
                    _dt.Clear()
                    Dim rcntt As Integer = (RptDialyserUtilizationEntry.Items.Count - 1)
                    ' Snapshot of the current grid. rcnt ends equal to the number of items, which
                    ' includes rows flagged removed.
                    For i = 0 To rcntt
                        dr = _dt.NewRow()
                        rcnt = (rcnt + 1)
                        ' GET DATA FORM EXISTING REPEATER
                        dr("Slno") = CType(_rpeater.Items(i).FindControl("hidSlno"), HtmlInputHidden).Value.Trim
                        dr("DU_SLNO") = CType(_rpeater.Items(i).FindControl("hidSerialNo"), HtmlInputHidden).Value.Trim
                        If _genFun.ConvertToDate(CType(_rpeater.Items(i).FindControl("hidDate"), HtmlInputHidden).Value.Trim, _bllDate2, "dd/MM/yyyy hh:mm:ss tt") = False Then
                            _genFun.RunScript(Me, "$('#tab2').click();", True)
                            Throw New Exception("Error on date format of repeater hiden value")
                        End If
                        dr("DUD_DATE") = _bllDate2
                        dr("PT_NO") = Request("Pt_No")
                        dr("DV_SLNO") = Request("VisitNo")
                        dr("DT_CODE") = CType(_rpeater.Items(i).FindControl("hidDialyserCode"), HtmlInputHidden).Value.Trim
                        dr("DB_CODE") = CType(_rpeater.Items(i).FindControl("hidDialyserBrandCode"), HtmlInputHidden).Value.Trim
                        dr("DUC_DIALYSERID") = CType(_rpeater.Items(i).FindControl("hidDilyserID"), HtmlInputHidden).Value.Trim
                        dr("DUN_BLOODTUBINGS") = Val(CType(_rpeater.Items(i).FindControl("hidBloodTubings"), HtmlInputHidden).Value.Trim)
                        dr("DUN_FBV") = Val(CType(_rpeater.Items(i).FindControl("hidFBV"), HtmlInputHidden).Value.Trim)
                        dr("DUN_VOLPERCENTAGE") = Val(CType(_rpeater.Items(i).FindControl("hidVolumePercent"), HtmlInputHidden).Value.Trim)
                        dr("US_CODE") = CType(_rpeater.Items(i).FindControl("hidUsCode"), HtmlInputHidden).Value.Trim
                        dr("USC_NAME") = CType(_rpeater.Items(i).FindControl("hidUsName"), HtmlInputHidden).Value.Trim
                        dr("DTC_DESC") = CType(_rpeater.Items(i).FindControl("hidDialyser"), HtmlInputHidden).Value.Trim
                        dr("DBC_DESC") = CType(_rpeater.Items(i).FindControl("hidDialyserBrandName"), HtmlInputHidden).Value.Trim
                        dr("SAVED") = CType(_rpeater.Items(i).FindControl("HidSaved"), HtmlInputHidden).Value.Trim
                        dr("REMOVED") = CType(_rpeater.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value.Trim
                        _dt.Rows.Add(dr)
                    Next
                    Dim u1 As Control = RptDialyserUtilizationEntry.Controls(0).Controls(0)
                    ' In edit mode, when the entry form's Slno matches a grid row, that row is
                    ' updated in place and takes its Saved and Removed flags from the form.
                    ' Otherwise a new row is numbered one past the item count, so with items 1, 2
                    ' and 3 it becomes 4, and it starts with Saved and Removed at 0.
                    If Not _dt.Select("Slno='" & CType(u1.FindControl("hidSlno"), HtmlInputHidden).Value & "'").Count = 0 And hdnMode.Value = "E" Then
                        dr = _dt.Select("Slno='" & CType(u1.FindControl("hidSlno"), HtmlInputHidden).Value & "'").FirstOrDefault
                        dr("SAVED") = CType(u1.FindControl("HidSaved"), HtmlInputHidden).Value
                        dr("REMOVED") = CType(u1.FindControl("hidRemoved"), HtmlInputHidden).Value
                    Else
                        dr = _dt.NewRow()
                        dr("Slno") = (rcnt + 1)
                        dr("SAVED") = 0
                        dr("REMOVED") = 0
                    End If
                    dr("DU_SLNO") = CType(u1.FindControl("hidDUSlno"), HtmlInputHidden).Value.Trim
                    dr("DUD_DATE") = _date
                    dr("PT_NO") = Request("Pt_No")
                    dr("DV_SLNO") = Request("VisitNo")
                    dr("DT_CODE") = CType(u1.FindControl("hidDialyserType"), HtmlInputHidden).Value.Trim
                    dr("DB_CODE") = CType(u1.FindControl("hidDialyserBrand"), HtmlInputHidden).Value.Trim
                    dr("DUC_DIALYSERID") = CType(u1.FindControl("txtDyliserId"), HtmlInputText).Value.Trim
                    dr("DUN_BLOODTUBINGS") = Val(CType(u1.FindControl("txtBloodTubings"), HtmlInputText).Value.Trim)
                    dr("DUN_FBV") = Val(CType(u1.FindControl("txtFBV"), HtmlInputText).Value.Trim)
                    dr("DUN_VOLPERCENTAGE") = Val(CType(u1.FindControl("txtVolPercentage"), HtmlInputText).Value.Trim)
                    ' The row is stamped with the session user, whether it is new or edited.
                    dr("US_CODE") = Session("UserCode")
                    dr("USC_NAME") = Session("UserName")
                    dr("DBC_DESC") = CType(u1.FindControl("txtDialyserBrand"), HtmlInputText).Value.Trim
                    dr("DTC_DESC") = CType(u1.FindControl("txtDialyserType"), HtmlInputText).Value.Trim
                    ' The same test as above: an edited row is already in the table, so only a new
                    ' row is added.
                    If Not (_dt.Select("Slno='" & CType(u1.FindControl("hidSlno"), HtmlInputHidden).Value & "'").Count = 0) And (hdnMode.Value = "E") Then
                    Else
                        _dt.Rows.Add(dr)
                    End If
                    _dt.AcceptChanges()
                    RptDialyserUtilizationEntry.DataSource = _dt
                    RptDialyserUtilizationEntry.DataBind()
                    Dim u2 As Control = RptDialyserUtilizationEntry.Controls(0).Controls(0)
                    ' After binding, the entry date defaults to now in the invariant culture, so
                    ' the AM/PM marker matches the format that ConvertToDate expects on the next
                    ' add.
                    CType(u2.FindControl("txtDialyserDate"), HtmlInputText).Value = Date.Now.ToString("dd/MM/yyyy hh:mm:ss tt", System.Globalization.CultureInfo.InvariantCulture)
                    ' Leaves edit mode, so the next add creates a new row unless EditRow is used
                    ' again.
                    hdnMode.Value = "0"
                    CType(RptDialyserUtilizationEntry.Controls(0).Controls(0).FindControl("txtDialyserType"), HtmlInputText).Focus()
                ' Copies the hidden values of the row whose Slno equals the command argument into
                ' the entry fields and switches hdnMode to "E". The repeater is not rebound here,
                ' so the copied values render as they are.
                Case "EditRow"
                    Dim m2 As Control
                    hdnMode.Value = "E"
                    _dt.Clear()
                    For m = 0 To (RptDialyserUtilizationEntry.Items.Count - 1)
                        If (e.CommandArgument = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidSlno"), HtmlInputHidden).Value) Then
                            m2 = RptDialyserUtilizationEntry.Controls(0).Controls(0)
                            CType(m2.FindControl("hidDUSlno"), HtmlInputHidden).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidSerialNo"), HtmlInputHidden).Value
                            CType(m2.FindControl("txtDialyserType"), HtmlInputText).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidDialyser"), HtmlInputHidden).Value
                            CType(m2.FindControl("hidDialyserType"), HtmlInputHidden).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidDialyserCode"), HtmlInputHidden).Value
                            CType(m2.FindControl("txtDialyserBrand"), HtmlInputText).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidDialyserBrandName"), HtmlInputHidden).Value
                            CType(m2.FindControl("hidDialyserBrand"), HtmlInputHidden).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidDialyserBrandCode"), HtmlInputHidden).Value
                            CType(m2.FindControl("txtDyliserId"), HtmlInputText).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidDilyserID"), HtmlInputHidden).Value
                            CType(m2.FindControl("txtBloodTubings"), HtmlInputText).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidBloodTubings"), HtmlInputHidden).Value
                            CType(m2.FindControl("txtFBV"), HtmlInputText).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidFBV"), HtmlInputHidden).Value
                            CType(m2.FindControl("txtVolPercentage"), HtmlInputText).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidVolumePercent"), HtmlInputHidden).Value
                            CType(m2.FindControl("txtDialyserDate"), HtmlInputText).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidDate"), HtmlInputHidden).Value
                            CType(m2.FindControl("hidSlno"), HtmlInputHidden).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidSlno"), HtmlInputHidden).Value
                            CType(m2.FindControl("hidRemoved"), HtmlInputHidden).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("hidRemoved"), HtmlInputHidden).Value
                            CType(m2.FindControl("HidSaved"), HtmlInputHidden).Value = CType(RptDialyserUtilizationEntry.Items(m).FindControl("HidSaved"), HtmlInputHidden).Value
                        End If
                    Next
                    Dim _rpeater As Repeater = RptDialyserUtilizationEntry
                    _dt.Clear()
                    Dim rcntt As Integer = (RptDialyserUtilizationEntry.Items.Count - 1)
                    For j = 0 To rcntt
                        dr = _dt.NewRow()
                        rcnt = (rcnt + 1)
                        ' GET DATA FORM EXISTING REPEATER
                        dr("Slno") = CType(_rpeater.Items(j).FindControl("hidSlno"), HtmlInputHidden).Value.Trim
                        dr("DU_SLNO") = CType(_rpeater.Items(j).FindControl("hidSerialNo"), HtmlInputHidden).Value.Trim
                        If _genFun.ConvertToDate(CType(_rpeater.Items(j).FindControl("hidDate"), HtmlInputHidden).Value.Trim, _bllDate, "dd/MM/yyyy hh:mm:ss tt") = False Then
                            _genFun.RunScript(Me, "$('#tab2').click();", True)
                            Throw New Exception("Error on date format of repeater hiden value")
                        End If
                        dr("DUD_DATE") = _bllDate
                        dr("PT_NO") = Request("Pt_No")
                        dr("DV_SLNO") = Request("VisitNo")
                        dr("DT_CODE") = CType(_rpeater.Items(j).FindControl("hidDialyserCode"), HtmlInputHidden).Value.Trim
                        dr("DB_CODE") = CType(_rpeater.Items(j).FindControl("hidDialyserBrandCode"), HtmlInputHidden).Value.Trim
                        dr("DUC_DIALYSERID") = CType(_rpeater.Items(j).FindControl("hidDilyserID"), HtmlInputHidden).Value.Trim
                        dr("DUN_BLOODTUBINGS") = Val(CType(_rpeater.Items(j).FindControl("hidBloodTubings"), HtmlInputHidden).Value.Trim)
                        dr("DUN_FBV") = Val(CType(_rpeater.Items(j).FindControl("hidFBV"), HtmlInputHidden).Value.Trim)
                        dr("DUN_VOLPERCENTAGE") = Val(CType(_rpeater.Items(j).FindControl("hidVolumePercent"), HtmlInputHidden).Value.Trim)
                        dr("US_CODE") = CType(_rpeater.Items(j).FindControl("hidUsCode"), HtmlInputHidden).Value.Trim
                        dr("USC_NAME") = CType(_rpeater.Items(j).FindControl("hidUsName"), HtmlInputHidden).Value.Trim
                        dr("DTC_DESC") = CType(_rpeater.Items(j).FindControl("hidDialyser"), HtmlInputHidden).Value.Trim
                        dr("DBC_DESC") = CType(_rpeater.Items(j).FindControl("hidDialyserBrandName"), HtmlInputHidden).Value.Trim
                        dr("SAVED") = CType(_rpeater.Items(j).FindControl("HidSaved"), HtmlInputHidden).Value.Trim
                        dr("REMOVED") = CType(_rpeater.Items(j).FindControl("hidRemoved"), HtmlInputHidden).Value.Trim
                        _dt.Rows.Add(dr)
                    Next
                    CType(RptDialyserUtilizationEntry.Controls(0).Controls(0).FindControl("txtDialyserType"), HtmlInputText).Focus()
                ' Removal is a soft delete. The matching row keeps its data with REMOVED set to 1,
                ' ItemDataBound hides it, and the save still sends it with its Removed flag.
                Case "DeleteRow"
                    Dim _rpeater As Repeater = RptDialyserUtilizationEntry
                    _dt.Clear()
                    Dim rcntt As Integer = (RptDialyserUtilizationEntry.Items.Count - 1)
                    For m = 0 To rcntt
                        dr = _dt.NewRow()
                        rcnt = (rcnt + 1)
                        ' GET DATA FORM EXISTING REPEATER
                        dr("Slno") = CType(_rpeater.Items(m).FindControl("hidSlno"), HtmlInputHidden).Value.Trim
                        dr("DU_SLNO") = CType(_rpeater.Items(m).FindControl("hidSerialNo"), HtmlInputHidden).Value.Trim
                        If _genFun.ConvertToDate(CType(_rpeater.Items(m).FindControl("hidDate"), HtmlInputHidden).Value.Trim, _bllDate3, "dd/MM/yyyy hh:mm:ss tt") = False Then
                            _genFun.RunScript(Me, "$('#tab2').click();", True)
                            Throw New Exception("Error on date format of repeater hiden value")
                        End If
                        dr("DUD_DATE") = _bllDate3
                        dr("PT_NO") = Request("Pt_No")
                        dr("DV_SLNO") = Request("VisitNo")
                        dr("DB_CODE") = CType(_rpeater.Items(m).FindControl("hidDialyserBrandCode"), HtmlInputHidden).Value.Trim
                        dr("DT_CODE") = CType(_rpeater.Items(m).FindControl("hidDialyserCode"), HtmlInputHidden).Value.Trim
                        dr("DUC_DIALYSERID") = CType(_rpeater.Items(m).FindControl("hidDilyserID"), HtmlInputHidden).Value.Trim
                        dr("DUN_BLOODTUBINGS") = Val(CType(_rpeater.Items(m).FindControl("hidBloodTubings"), HtmlInputHidden).Value.Trim)
                        dr("DUN_FBV") = Val(CType(_rpeater.Items(m).FindControl("hidFBV"), HtmlInputHidden).Value.Trim)
                        dr("DUN_VOLPERCENTAGE") = Val(CType(_rpeater.Items(m).FindControl("hidVolumePercent"), HtmlInputHidden).Value.Trim)
                        dr("US_CODE") = CType(_rpeater.Items(m).FindControl("hidUsCode"), HtmlInputHidden).Value.Trim
                        dr("USC_NAME") = CType(_rpeater.Items(m).FindControl("hidUsName"), HtmlInputHidden).Value.Trim
                        dr("DTC_DESC") = CType(_rpeater.Items(m).FindControl("hidDialyser"), HtmlInputHidden).Value.Trim
                        dr("DBC_DESC") = CType(_rpeater.Items(m).FindControl("hidDialyserBrandName"), HtmlInputHidden).Value.Trim
                        dr("SAVED") = CType(_rpeater.Items(m).FindControl("HidSaved"), HtmlInputHidden).Value.Trim
                        ' Rows other than the clicked one keep their existing Removed flag, so
                        ' earlier removals stick.
                        If (e.CommandArgument = CType(_rpeater.Items(m).FindControl("hidSlno"), HtmlInputHidden).Value.Trim) Then
                            dr("REMOVED") = 1
                        Else
                            dr("REMOVED") = CType(_rpeater.Items(m).FindControl("hidRemoved"), HtmlInputHidden).Value
                        End If
                        _dt.Rows.Add(dr)
                    Next
                    _dt.AcceptChanges()
                    RptDialyserUtilizationEntry.DataSource = _dt
                    RptDialyserUtilizationEntry.DataBind()
                    CType(RptDialyserUtilizationEntry.Controls(0).Controls(0).FindControl("txtDialyserType"), HtmlInputText).Focus()
                ' Empties the entry fields, resets the date to now and drops the edit Slno. The
                ' next AddRow therefore always creates a new row.
                Case "ClearTxt"
                    Dim m1 As Control = RptDialyserUtilizationEntry.Controls(0).Controls(0)
                    CType(m1.FindControl("hidDUSlno"), HtmlInputHidden).Value = ""
                    CType(m1.FindControl("txtDialyserBrand"), HtmlInputText).Value = ""
                    CType(m1.FindControl("hidDialyserBrand"), HtmlInputHidden).Value = ""
                    CType(m1.FindControl("txtDialyserType"), HtmlInputText).Value = ""
                    CType(m1.FindControl("hidDialyserType"), HtmlInputHidden).Value = ""
                    CType(m1.FindControl("txtDyliserId"), HtmlInputText).Value = ""
                    CType(m1.FindControl("txtBloodTubings"), HtmlInputText).Value = ""
                    CType(m1.FindControl("txtFBV"), HtmlInputText).Value = ""
                    CType(m1.FindControl("txtVolPercentage"), HtmlInputText).Value = ""
                    CType(m1.FindControl("txtDialyserDate"), HtmlInputText).Value = Date.Now.ToString("dd/MM/yyyy hh:mm:ss tt", System.Globalization.CultureInfo.InvariantCulture)
                    CType(m1.FindControl("hidRemoved"), HtmlInputHidden).Value = ""
                    CType(m1.FindControl("HidSaved"), HtmlInputHidden).Value = ""
                    CType(m1.FindControl("hidSlno"), HtmlInputHidden).Value = ""
                    hdnMode.Value = ""
                    CType(RptDialyserUtilizationEntry.Controls(0).Controls(0).FindControl("txtDialyserType"), HtmlInputText).Focus()
            End Select
            ' Every command reopens the dialyser tab, because the postback would otherwise show
            ' the default tab.
            _genFun.RunScript(Me, "$('#tab2').click();", True)
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFun.RunScript(Me, "ShowError('Error','Failed to Add/Edit items ');", True)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Hides rows flagged removed. Only data items are checked, so the header entry fields always
    ''' render. A blank flag gives Val 0 and the row stays visible.
    ''' </summary>
    Protected Sub RptDialyserUtilizationEntry_ItemDataBound(sender As Object, e As System.Web.UI.WebControls.RepeaterItemEventArgs) Handles RptDialyserUtilizationEntry.ItemDataBound
        If (e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem) Then
            If (Val(CType(e.Item.FindControl("hidRemoved"), HtmlInputHidden).Value.Trim) = 1) Then
                e.Item.Visible = False
            End If

        End If
    End Sub
End Class
