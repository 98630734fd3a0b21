Imports System
Imports System.Data
Imports System.Text
Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Imports System.Text.RegularExpressions
Imports System.Reflection
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.IO

Partial Class LP_LPLabBilling
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' mhCode is reread from Session("HoCode") on every load, so it matches the current session's
    ''' hospital for the whole request.
    ''' </summary>
    Dim mhCode, counterCode As String
    Dim hdprSlno As String = ""
    Dim userCode As String
    Dim billDate As Date
    ''' <summary>
    ''' Starts at 2 but Page_Load replaces it with the hospital's own decimal setting. The
    ''' server-side formatting in FillDataTable, LoadSavedProcedures and the add-row handler uses
    ''' this raw value.
    ''' </summary>
    Dim decimalCount As Integer = 2
    ''' <summary>
    ''' Page-wide helper used for logging and client scripts. Several methods declare a local of the
    ''' same name, which hides this field inside them.
    ''' </summary>
    Dim _genfun As New GenFunction
    Dim FinYr As String
    ''' <summary>
    ''' Public so the page markup can read the current date, formatted dd/MM/yyyy with the invariant
    ''' culture.
    ''' </summary>
    Public Timeval As String = ""

    Dim dSender As Button
    Dim DE As EventArgs
    Dim SettingsBll As New Cylaza.Mediware.CAS.Domain.SettingsBLL

    ''' <summary>
    ''' Runs on every request. It rereads session context and hospital settings before the form is
    ''' filled on the first request, or before any control event handler runs on a postback.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' The session check runs before any Session value is read below.
            _genfun.CheckLPSession()

            Dim Dt As New DataTable
            mhCode = Session("HoCode").ToString()

            ' A missing clinic default user code only produces a logged warning and a client
            ' message. Loading carries on after it.
            If Session("LPDefUserCode") = "" Then

                _genfun.AddToLogFile("LP: Clinic wise Default User Code settings not found", Nothing, "", "")
                Me.RunScript("ShowError('Warning','Clinic wise Default User Code settings not found');")

            End If

            userCode = Session("LPDefUserCode").ToString()
            hfuserCode.Value = userCode
            hfmhcode.Value = mhCode

            Dim hDto As New HospitalDto
            Dim hdto1 As New HospitalDto
            Dim HospBll As New HospitalBLL
            Dim crHosp As New Criteria

            ' The hospital row is looked up by the session's hospital code, and only the first row
            ' returned is used. If no row comes back, the index fails and the catch logs it, which
            ' skips the rest of the load.
            crHosp.Add("MH_Code", "=", Session("HoCode"), " ")
            hdto1 = HospBll.Retrieve(crHosp)(0)

            decimalCount = hdto1.HospitalDecimal
            ' A hospital decimal of 0 is sent to the client as 2. For example, HospitalDecimal 0
            ' gives hidDecimal "2", while the server-side decimalCount stays 0.
            hidDecimal.Value = IIf(decimalCount = 0, 2, decimalCount)

            FinYr = SettingsBll.GetFinancialYear(DateTime.Now)

            ' Query-string values are read only on the first request. On postbacks the form state
            ' comes from view state and posted hidden fields.
            If Not IsPostBack Then
                ' A non-empty prslno means an existing saved bill is being opened for editing.
                ' Every later branch tests this hidden field to choose between new and update.
                hdnPrslno.Value = Request("prslno")

                crHosp.Clear()
                crHosp.Add("MH_Code", "=", Session("HoCode"), " ")

                lblBillDate.InnerText = Date.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)

                ' This must run before FillRepeater, because LoadSavedProcedures passes
                ' hidRefHospital.Value, which this call fills.
                Get_Refhospital(Session("LPRHCode"))

                ' For a saved bill this also sets txtPatientID from the stored PT_NO, and the next
                ' block reads that value.
                FillRepeater()


                ' While a saved bill is being edited, the patient is fixed and the cancel (delete)
                ' button is offered.
                If Not (String.IsNullOrEmpty(hdnPrslno.Value) Or hdnPrslno.Value = "") Then
                    Loadpatient(txtPatientID.Value)


                    txtPatientID.Disabled = True
                    btCancel.Visible = True
                End If

                ' A Pt_No query value opens the page already filled for that patient.
                If Request("Pt_No") <> "" Then
                    txtPatientID.Value = Request("Pt_No")
                    Loadpatient(txtPatientID.Value)
                End If


            Else
                ' This resets the change flag on every postback. The add-row and delete-row
                ' handlers run after Load and set it back to "1" when the grid really changes.
                hdnChanged.Value = "0"
            End If
            Timeval = Date.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub
    ''' <summary>
    ''' Fills the default reference hospital from the given code. It blanks both the name and the
    ''' code when no row is found, and the name box is always locked afterwards.
    ''' </summary>
    Private Sub Get_Refhospital(ByVal hospitalCode As String)
        Dim _genfun As New GenFunction
        Try
            Dim Bl As New LabPortalBLL


            Dim Dt As DataTable
            Dt = Bl.GetReferenceHospital(hospitalCode)
            If Dt IsNot Nothing AndAlso Dt.Rows.Count > 0 Then
                ' DBNull becomes an empty string here, so the text box never receives a DBNull
                ' value.
                txtRefHospital.Value = IIf(IsDBNull(Dt.Rows(0)("RHC_DESC")), "", Dt.Rows(0)("RHC_DESC"))
                hidRefHospital.Value = IIf(IsDBNull(Dt.Rows(0)("RH_CODE")), "", Dt.Rows(0)("RH_CODE"))
            Else
                txtRefHospital.Value = ""
                hidRefHospital.Value = ""
            End If
            txtRefHospital.Disabled = True

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Registers a script block to run in the browser. When addScriptTag is true, the script is
    ''' wrapped in jQuery's ready handler so it runs after the DOM has loaded.
    ''' </summary>
    Private Sub RunLoadScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        Try
            If addScriptTag Then
                Script = "$(document).ready(function() {   " + Script + "});"
            End If
            ' Two calls in the same second share the timestamp part of the key. The Rnd suffix
            ' makes the keys differ, so RegisterClientScriptBlock does not drop the later block as
            ' a duplicate key.
            ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") + CStr(Rnd(1500)), Script, True)
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub


    ''' <summary>
    ''' Rebinds the procedure grid. With no saved bill number it rebuilds the rows from what is
    ''' currently posted in the repeater. Otherwise it loads the stored lines of that bill.
    ''' </summary>
    Private Sub FillRepeater()
        Try
            Dim DtProcedReq As New DataTable

            ' After DefaulColumnsValues, hdnPrslno is empty and the repeater is bound to an empty
            ' table, so this path yields an empty grid.
            If String.IsNullOrEmpty(hdnPrslno.Value) Or hdnPrslno.Value = "" Then
                DtProcedReq = FillDataTable()
            Else
                'NOTE: LOADING SAVED DATA
                DtProcedReq = LoadSavedProcedures(hdnPrslno.Value)
            End If

            RptProcedReq.DataSource = DtProcedReq
            RptProcedReq.DataBind()

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's rows from the posted hidden and input controls of each repeater item, in
    ''' display order. Row i of the result therefore lines up with repeater item i, which the delete
    ''' and add handlers rely on.
    ''' </summary>
    Private Function FillDataTable() As DataTable
        Dim _genfun As GenFunction
        Dim slno As Integer = 1
        Dim dt As New DataTable
        ' Create new DataColumn, set DataType, ColumnName and add to DataTable.
        dt.Columns.Add("Procedure")
        dt.Columns.Add("ProcedureCode")
        dt.Columns.Add("Units")
        dt.Columns.Add("Rate")
        Dim dr As DataRow
        Try
            ' With zero repeater items, the result is an empty table that still has its four
            ' columns.
            For i As Integer = 0 To RptProcedReq.Items.Count - 1

                dr = dt.NewRow()

                With RptProcedReq
                    dr("Procedure") = CType(.Items(i).FindControl("hidPrclist"), HtmlControls.HtmlInputHidden).Value
                    dr("ProcedureCode") = CType(.Items(i).FindControl("hidProcdreCode"), HtmlControls.HtmlInputHidden).Value
                    dr("Units") = CType(.Items(i).FindControl("lblunits"), HtmlControls.HtmlInputText).Value
                    ' Rate is reformatted to decimalCount places without digit grouping. For
                    ' example, "1234.5" with 2 decimals becomes "1234.50", not "1,234.50", so the
                    ' value can be parsed again on the next postback.
                    dr("Rate") = FormatNumber(CType(.Items(i).FindControl("hidrte"), HtmlControls.HtmlInputHidden).Value, decimalCount, TriState.UseDefault, TriState.UseDefault, TriState.False)

                End With


                dt.Rows.Add(dr)

                slno = 1
            Next

            Return dt

        Catch ex As Exception
            ' The local helper is created only when a failure happens. On failure the caller
            ' receives Nothing instead of a table.
            _genfun = New GenFunction
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Add/Remove Procedure.');")
            Return Nothing
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Loads the stored lines of bill Parameter for this hospital and reference hospital. It also
    ''' fills the header fields: patient and reference doctor. The result has the same four columns
    ''' as FillDataTable.
    ''' </summary>
    Public Function LoadSavedProcedures(ByVal Parameter As String) As DataTable
        Dim dsSavedDetl As New DataTable

        Dim Lpobj As New LabPortalBLL

        Dim DtSavedProcedure As New DataTable
        Dim dr As DataRow
        Dim _genfun As GenFunction


        DtSavedProcedure.Columns.Add("Procedure")
        DtSavedProcedure.Columns.Add("ProcedureCode")
        DtSavedProcedure.Columns.Add("Units")
        DtSavedProcedure.Columns.Add("Rate")
        Try
            dsSavedDetl = Lpobj.GetSaved_procedures(Parameter, hfmhcode.Value, hidRefHospital.Value)


            ' With no stored rows, the header fields stay unchanged and an empty table with
            ' columns is returned.
            If dsSavedDetl.Rows.Count > 0 Then

                ' The header values are taken from the first row only, because every row belongs
                ' to the same bill.
                txtPatientID.Value = IIf(IsDBNull(dsSavedDetl.Rows(0)("PT_NO")), "", dsSavedDetl.Rows(0)("PT_NO"))

                hidRefDoctor.Value = IIf(IsDBNull(dsSavedDetl.Rows(0)("REFDOCCODE")), "", dsSavedDetl.Rows(0)("REFDOCCODE"))
                txtRefDoctor.Value = IIf(IsDBNull(dsSavedDetl.Rows(0)("REFDOCNAME")), "", dsSavedDetl.Rows(0)("REFDOCNAME"))

                For i As Integer = 0 To dsSavedDetl.Rows.Count - 1

                    dr = DtSavedProcedure.NewRow()

                    dr("Procedure") = dsSavedDetl.Rows(i)("PROCEDURE").ToString()
                    dr("ProcedureCode") = dsSavedDetl.Rows(i)("PROCEDURECODE").ToString()
                    ' Both units and rate are formatted to decimalCount places with no grouping,
                    ' so saved and newly added lines look the same. For example, units "2" become
                    ' "2.00".
                    dr("Units") = FormatNumber(dsSavedDetl.Rows(i)("UNITS").ToString(), decimalCount, TriState.UseDefault, TriState.UseDefault, TriState.False)
                    dr("Rate") = FormatNumber(dsSavedDetl.Rows(i)("PDN_RATE").ToString(), decimalCount, TriState.UseDefault, TriState.UseDefault, TriState.False)

                    DtSavedProcedure.Rows.Add(dr)
                    DtSavedProcedure.AcceptChanges()

                Next


            End If


            Return DtSavedProcedure

        Catch ex As Exception
            _genfun = New GenFunction
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Load Saved Procedure.');")
            Return Nothing
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Handles grid commands. Each branch first rebuilds the current rows with FillDataTable,
    ''' changes that table, then rebinds the repeater.
    ''' </summary>
    Protected Sub RptProcedReq_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles RptProcedReq.ItemCommand
        Dim DtBindEmp As DataTable
        Dim _genfun As GenFunction
        Try
            DtBindEmp = New DataTable
            _genfun = New GenFunction

            Select Case e.CommandName
                Case "DeleteRow"
                    DtBindEmp = FillDataTable()
                    ' CommandArgument holds the index of the row to remove. It matches the row
                    ' index because FillDataTable keeps repeater order.
                    DtBindEmp.Rows.RemoveAt(CInt(e.CommandArgument))
                    RptProcedReq.DataSource = DtBindEmp
                    RptProcedReq.DataBind()

                    ' The last control of the repeater is treated as its footer, where the entry
                    ' inputs for a new line sit. Focus returns to the procedure box there.
                    CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("TxtProcedurelist"), HtmlInputText).Focus()
                    hdnChanged.Value = "1"
                Case "AddRow"
                    ' New-line values are read from the footer controls, not from any item row.
                    Dim GetControl As Control = RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0)
                    ' Procedure name and units are checked first. Units are rejected when blank,
                    ' "0" or "0.00", and nothing is added when a check fails.
                    If String.IsNullOrEmpty(CType(GetControl.FindControl("TxtProcedurelist"), HtmlInputText).Value) Or CType(GetControl.FindControl("TxtProcedurelist"), HtmlInputText).Value = "" Then
                        _genfun.RunScript(Me, "ShowError('Warning','Procedure name cannot be blank');", False)
                        CType(GetControl.FindControl("TxtProcedurelist"), HtmlInputText).Focus()
                        Exit Sub
                    ElseIf String.IsNullOrEmpty(CType(GetControl.FindControl("txtUnits"), HtmlInputText).Value) Or CType(GetControl.FindControl("txtUnits"), HtmlInputText).Value = "0.00" Or CType(GetControl.FindControl("txtUnits"), HtmlInputText).Value = "0" Then
                        _genfun.RunScript(Me, "ShowError('Warning','Unit cannot be blank or zero');", False)
                        CType(GetControl.FindControl("txtUnits"), HtmlInputText).Focus()
                        Exit Sub
                    End If
                    GetControl = Nothing

                    DtBindEmp = FillDataTable()

                    ' FillDataTable should give one row per item. If the counts differ, the else
                    ' branch reports the line as already added and changes nothing.
                    If DtBindEmp.Rows.Count = RptProcedReq.Items.Count Then
                        Dim dr As DataRow = DtBindEmp.NewRow()

                        ' The procedure code comes from a footer hidden field, which the client
                        ' fills when a procedure is picked through InsertProcList.
                        Dim proccode As String = CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("hidFootprocedureCode"), HtmlInputHidden).Value.Trim()

                        dr("Procedure") = CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("TxtProcedurelist"), HtmlInputText).Value.Trim()
                        dr("ProcedureCode") = CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("hidFootprocedureCode"), HtmlInputHidden).Value.Trim()
                        dr("Units") = FormatNumber(CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("txtUnits"), HtmlInputText).Value.Trim(), decimalCount, TriState.UseDefault, TriState.UseDefault, TriState.False)
                        dr("Rate") = FormatNumber(CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("txtRate"), HtmlInputText).Value.Trim(), decimalCount, TriState.UseDefault, TriState.UseDefault, TriState.False)

                        ' The same procedure code may appear only once per bill. For example, with
                        ' code P10 already listed, adding P10 again shows the warning and the grid
                        ' is not rebound.
                        If DtBindEmp.Select("ProcedureCode='" & proccode & "'").Count() <> 0 Then
                            _genfun.RunScript(Me, "ShowError('Warning','Procedure already added');", False)
                            CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("TxtProcedurelist"), HtmlInputText).Focus()
                            Exit Sub
                        Else
                            ' The new row goes to the end of the table, so after rebinding it
                            ' shows as the last item.
                            DtBindEmp.Rows.Add(dr)
                            RptProcedReq.DataSource = DtBindEmp
                            RptProcedReq.DataBind()
                            CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("TxtProcedurelist"), HtmlInputText).Focus()
                            hdnChanged.Value = "1"

                        End If

                    Else

                        _genfun.RunScript(Me, "ShowError('Warning','Procedure already added');", False)
                        CType(RptProcedReq.Controls(RptProcedReq.Controls.Count - 1).Controls(0).FindControl("TxtProcedurelist"), HtmlInputText).Focus()
                        Exit Sub
                    End If
            End Select

        Catch ex As Exception
            Me._genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Saves the grid as one bill. It validates first, builds one LabBillingDto per repeater item,
    ''' then inserts or updates depending on hdnPrslno, and finally resets the form.
    ''' </summary>
    Private Sub Save()
        Dim _genfun As GenFunction
        Try
            ' The Save button is disabled in the browser at the start. Each exit path of
            ' ValidationBeforeSave and this method re-enables it.
            RunScript("$('#btSave').attr('disabled', 'disabled');")
            Dim lbBll As New LabPortalBLL
            Dim gedtos As New Generic.List(Of LabBillingDto)

            If ValidationBeforeSave() Then
                Dim dto As LabBillingDto
                For i As Integer = 0 To RptProcedReq.Items.Count - 1
                    dto = New LabBillingDto
                    ' The default doctor is fetched anew for every line and stored in DO_CODE. The
                    ' reference doctor goes separately into PRC_RFDOCODE.
                    dto.DO_CODE = lbBll.FillDefaultDoctor()

                    dto.PD_CODE = TryCast(RptProcedReq.Items(i).FindControl("hidProcdreCode"), HtmlInputHidden).Value
                    dto.PRC_MHCODE = mhCode
                    dto.PRC_MODULE = "LP"
                    dto.PRC_PRIORITY = "L"
                    ' The item serial and quantity come from each row's posted controls, so these
                    ' values are the ones shown in the grid.
                    dto.PRN_ITEMSLNO = TryCast(RptProcedReq.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value
                    dto.PRN_QTY = TryCast(RptProcedReq.Items(i).FindControl("lblunits"), HtmlInputText).Value
                    dto.PT_NO = txtPatientID.Value
                    dto.REMARKS = ""
                    dto.US_CODE = userCode
                    dto.PRC_RHCODE = hidRefHospital.Value
                    dto.PRC_RFDOCODE = hidRefDoctor.Value

                    gedtos.Add(dto)

                Next
                ' An empty bill number asks the business layer to create a new bill. A non-empty
                ' one updates that bill with the new line list.
                If String.IsNullOrEmpty(hdnPrslno.Value) Or hdnPrslno.Value = "" Then
                    lbBll.SaveBillingDetail("", gedtos, Session("LPRHCode"))
                    RunScript("ShowError('Info','Data Saved');")
                Else
                    lbBll.SaveBillingDetail(hdnPrslno.Value, gedtos, Session("LPRHCode"))
                    RunScript("ShowError('Info','Data Updated successfully');")
                End If

                RunScript("$('#btSave').removeAttr('disabled');")
                hdnChanged.Value = "0"
                ' The form is cleared before FillRepeater, so the repeater is rebound empty.
                DefaulColumnsValues()
                FillRepeater()
                ' A client click on the New button then posts back to btNew_ServerClick for a full
                ' reset. The ContentPlaceHolder1_ prefix is the control's client ID inside the
                ' master page.
                RunScript("$('#ContentPlaceHolder1_btNew').click();")
            End If


        Catch ex As Exception
            _genfun = New GenFunction
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Save .');")
            RunScript("$('#btSave').removeAttr('disabled');")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the patient, reference and bill fields, unlocks the patient ID and hides cancel.
    ''' hdnPrslno is emptied so the next FillRepeater takes the new-bill path.
    ''' </summary>
    Private Sub DefaulColumnsValues()

        Try
            txtPatientID.Focus()
            txtAddress1.Value = ""
            txtAddress2.Value = ""
            txtAge.Value = ""
            txtDays.Value = ""
            txtMobile.Value = ""
            txtEmail.Value = ""
            txtMonths.Value = ""
            txtNationality.Value = ""
            txtPatientID.Value = ""
            hidPatientID.Value = ""
            hdptno.Value = ""
            txtPatientName.Value = ""
            txtRefDoctor.Value = ""
            txtSalutation.Value = ""
            btCancel.Visible = False
            txtPatientID.Disabled = False
            hidNationality.Value = ""
            hidRefDoctor.Value = ""
            hdnPrslno.Value = ""
            txtRefHospital.Value = ""
            ' Binding an empty table removes all item rows, so a later FillDataTable reads none.
            RptProcedReq.DataSource = New DataTable
            RptProcedReq.DataBind()


        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Normalises the typed patient number, checks whether the patient has died and whether the
    ''' number is valid, then loads patient details. It also loads the visit's reference doctor and
    ''' hospital, or falls back to the session's default reference hospital.
    ''' </summary>
    Protected Sub btSearch_ServerClick(sender As Object, e As EventArgs) Handles btSearch.ServerClick
        Try
            Dim Dt As New DataTable

            Dim strValidOP As String
            Dim regobj As New RegistrationBLL
            If (txtPatientID.Value.Trim.Length > 0) Then
                Dim pobj As New PatientBLL
                ' The converted number is also copied into hidPatientID. ValidationBeforeSave
                ' later compares the two to detect an ID edited after the search.
                txtPatientID.Value = pobj.PatientNumberConvert(txtPatientID.Value.Trim)
                hidPatientID.Value = txtPatientID.Value
                ' The value is JavaScript-string-encoded because it is placed inside a quoted
                ' literal in the script.
                Me.RunScript("$('#txtPatientID').val('" + HttpUtility.JavaScriptStringEncode(txtPatientID.Value) + "');")
            End If
            If (String.IsNullOrEmpty(txtPatientID.Value)) Then
                _genfun.RunScript(Me, "ShowError('Warning','Enter Patient ID');", False)
                txtPatientID.Focus()

            End If


            Dim strdeathPatientID As String = ""
            ' Any result other than "0" counts as a deceased patient. The warning is shown but
            ' loading still goes ahead.
            strdeathPatientID = regobj.CheckDeathOfPatient(txtPatientID.Value, 0)
            If strdeathPatientID <> "0" Then

                _genfun.RunScript(Me, "ShowError('Warning','Patient expired.');", True)
            End If

            strValidOP = regobj.CheckValidOpNumber(txtPatientID.Value)
            ' A result of "False" or "0" means the number is not a valid patient. Both the box and
            ' the hidden copy are cleared, so a save cannot use the old ID.
            If strValidOP = "False" Or strValidOP = "0" Then

                _genfun.RunScript(Me, "ShowError('Warning','No such patient.');", True)
                _genfun.RunScript(Me, "$('#txtPatientID').val('');", True)
                hidPatientID.Value = ""
                txtPatientID.Focus()
                txtPatientID.Disabled = False
            Else
                lblBillDate.InnerText = Date.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
                Loadpatient(txtPatientID.Value)
                ' This repeats the reference lookup already done inside Loadpatient. Its else
                ' branch also blanks the reference doctor before falling back to the default
                ' reference hospital.
                Dim dt1 As DataTable = (New BillingBLL).GetRefhospitaldoctor("", mhCode, txtPatientID.Value.Trim(), "")
                If dt1.Rows.Count > 0 Then
                    txtRefDoctor.Value = dt1.Rows(0).Item("DOC_NAME").ToString
                    hidRefDoctor.Value = dt1.Rows(0).Item("VSC_REFREQDOCODE").ToString
                    txtRefHospital.Value = dt1.Rows(0).Item("RHC_DESC").ToString
                    hidRefHospital.Value = dt1.Rows(0).Item("VSC_REFREQHOCODE").ToString
                Else
                    txtRefDoctor.Value = ""
                    hidRefDoctor.Value = ""
                    Get_Refhospital(Session("LPRHCode"))
                End If

            End If

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Cancels the saved bill only when one is loaded. In either case the form is reset and the New
    ''' button is clicked in the browser, as after a save.
    ''' </summary>
    Protected Sub btDeleteBill_ServerClick(sender As Object, e As EventArgs) Handles btDeleteBill.ServerClick
        Try
            Dim lbBll As New LabPortalBLL()
            If Not (String.IsNullOrEmpty(hdnPrslno.Value) Or hdnPrslno.Value = "") Then
                lbBll.CancelBill(hdnPrslno.Value, mhCode, Session("LPRHCode"))
                RunScript("ShowError('Info','Bill Deleted SuccessFully');")
            End If


            btCancel.Visible = False
            hdnChanged.Value = "0"
            DefaulColumnsValues()
            FillRepeater()
            RunScript("$('#ContentPlaceHolder1_btNew').click();")

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the patient header from Load_Patientinfo for ptno and the session hospital. Nothing
    ''' changes when no row is found. The reference doctor and hospital come from the patient's
    ''' visit when one exists.
    ''' </summary>
    Private Sub Loadpatient(ByVal ptno As String)
        Try

            Dim BlDto As New BillingDto
            Dim lBBll As New LabPortalBLL
            Dim Dt As New DataTable
            Dim dtRef_doc_name As New DataTable
            Dim Ref_doc_name As String = ""
            Dim refhosp_desc As String = ""
            Dim userId As String = ""

            ' The displayed bill date (dd/MM/yyyy) is passed to ConvertToDate together with the
            ' billDate field.
            _genfun.ConvertToDate(lblBillDate.InnerText, billDate, "dd/MM/yyyy")
            Dt = lBBll.Load_Patientinfo(ptno, Session("HoCode"))
            If Dt.Rows.Count > 0 Then
                txtPatientID.Value = ptno
                hidPatientID.Value = txtPatientID.Value
                txtSalutation.Value = Dt.Rows(0)("SAC_ALIAS").ToString
                hidSalutation.Value = Dt.Rows(0)("sa_code").ToString
                txtPatientName.Value = Dt.Rows(0)("ptc_ptname").ToString
                txtAddress1.Value = Dt.Rows(0)("ptc_loadd1").ToString
                txtAddress2.Value = Dt.Rows(0)("ptc_loadd2").ToString
                txtMobile.Value = Dt.Rows(0)("ptc_mobile").ToString
                txtGender.Value = Dt.Rows(0)("ptc_sex").ToString
                txtEmail.Value = Dt.Rows(0)("ptc_Email").ToString
                txtAge.Value = Dt.Rows(0)("ptn_yearage").ToString
                txtMonths.Value = Dt.Rows(0)("ptn_monthage").ToString
                txtDays.Value = Dt.Rows(0)("ptn_dayage").ToString
                txtNationality.Value = Dt.Rows(0)("ptc_nationality").ToString
                hidNationality.Value = Dt.Rows(0)("ptc_nationality").ToString
                _genfun.ConvertToDate(lblBillDate.InnerText, billDate, "dd/MM/yyyy")
                Dim refHospitalcode As String

                Dim bObj As New BillingBLL
                Dim dt1 As New DataTable
                dt1 = bObj.GetRefhospitaldoctor("", mhCode, txtPatientID.Value.Trim(), "")
                If dt1.Rows.Count > 0 Then
                    txtRefDoctor.Value = dt1.Rows(0).Item("DOC_NAME").ToString
                    hidRefDoctor.Value = dt1.Rows(0).Item("VSC_REFREQDOCODE").ToString
                    txtRefHospital.Value = dt1.Rows(0).Item("RHC_DESC").ToString
                    hidRefHospital.Value = dt1.Rows(0).Item("VSC_REFREQHOCODE").ToString
                Else
                    ' Without visit reference data, the reference doctor fields keep their current
                    ' values, and only the hospital falls back to the session default.
                    Get_Refhospital(Session("LPRHCode"))
                End If

            End If
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as RunLoadScript: the same optional ready-wrapping and the same unique
    ''' timestamp-plus-random key.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        Try

            If addScriptTag Then

                Script = "$(document).ready(function() {   " + Script + "});"

            End If

            ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") + CStr(Rnd(1500)), Script, True)
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Empties the inputs of the add-reference-doctor form after a successful save and on New.
    ''' </summary>
    Public Sub DisableControlsOnLoad()

        txtNewDoctorName.Value = ""
        txtShortName.Value = ""
        txtDocEmail.Value = ""
        txtDocMob.Value = ""
        txtDocQualification.Value = ""

    End Sub


    ''' <summary>
    ''' Checks, in order: the patient ID matches the last search, the patient exists, a reference
    ''' doctor code and name are present, a reference hospital code and name are present, and at
    ''' least one procedure line exists. The first failure shows a warning, re-enables Save and
    ''' returns False.
    ''' </summary>
    Public Function ValidationBeforeSave() As Boolean
        Dim _genfun As New GenFunction
        Dim dt As New DataTable
        Dim BillBll As New BillingBLL
        Dim BlDto As New BillingDto
        Dim drowItemslstDetl As Integer = 1
        Dim checkBillDate As Date
        _genfun.ConvertToDate(lblBillDate.InnerText, checkBillDate, "dd/MM/yyyy")
        Try
            ' hidPatientID holds the last ID loaded by search or Loadpatient. For example, after
            ' searching "A1" and then typing "A2" without searching again, the two differ and the
            ' save is refused.
            If txtPatientID.Value.Trim <> hidPatientID.Value.Trim Then
                _genfun.RunScript(Me, "ShowError('Warning','Change in Patient ID found');$('#btSave').removeAttr('disabled');", False)
                txtPatientID.Focus()
                Return False
            ElseIf txtPatientID.Value <> "" Then
                ' Existence is checked against BL_Patientinfo. An ID with no row there is rejected
                ' even though it matched the hidden copy.
                dt = BillBll.BL_Patientinfo(txtPatientID.Value, "", False, "")
                If dt.Rows.Count = 0 Then
                    _genfun.RunScript(Me, "ShowError('Warning','No such patient.');", False)
                    _genfun.RunScript(Me, "$('#btSave').removeAttr('disabled');", True)
                    txtPatientID.Focus()
                    Return False
                End If
            End If

            If txtPatientID.Value = "" Then
                _genfun.RunScript(Me, "ShowError('Warning','Please select a Patient .');", False)
                _genfun.RunScript(Me, "$('#btSave').removeAttr('disabled');", True)
                txtPatientID.Focus()
                Return False
            End If

            ' Both the hidden code and the visible name must be filled. A name typed without
            ' choosing from the list leaves the code empty and fails here.
            If hidRefDoctor.Value = "" Then
                _genfun.RunScript(Me, "ShowError('Warning','Please select a Reference Doctor.');", False)
                _genfun.RunScript(Me, "$('#btSave').removeAttr('disabled');", True)
                txtRefDoctor.Focus()
                Return False
            End If


            If String.IsNullOrEmpty(txtRefDoctor.Value) Then
                _genfun.RunScript(Me, "ShowError('Warning','Please select a Reference Doctor.');", False)
                _genfun.RunScript(Me, "$('#btSave').removeAttr('disabled');", True)
                txtRefDoctor.Focus()
                Return False
            End If

            If hidRefHospital.Value = "" Then
                _genfun.RunScript(Me, "ShowError('Warning','Please select a Reference Hospital.');", False)
                _genfun.RunScript(Me, "$('#btSave').removeAttr('disabled');", True)
                Return False
            End If


            If String.IsNullOrEmpty(txtRefHospital.Value) Then
                _genfun.RunScript(Me, "ShowError('Warning','Please select a Reference Hospital.');", False)
                _genfun.RunScript(Me, "$('#btSave').removeAttr('disabled');", True)
                Return False
            End If
            ' Only bound item rows count. Values still typed in the footer and not added are not
            ' part of the bill.
            If (RptProcedReq.Items.Count <= 0) Then
                _genfun.RunScript(Me, "ShowError('Warning','Please enter procedure details.');", False)
                _genfun.RunScript(Me, "$('#btSave').removeAttr('disabled');", True)
                RptProcedReq.Focus()
                Return False
            End If
            Return True

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            _genfun.RunScript(Me, "ShowError('Error','Failed to Save .');", False)
            _genfun.RunScript(Me, "$('#btSave').removeAttr('disabled');", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds a new reference doctor from the popup. Name and short name are required. Email may be
    ''' blank but otherwise must pass IsEmail.
    ''' </summary>
    Protected Sub btnAddDoctor_ServerClick(sender As Object, e As EventArgs) Handles btnAddDoctor.ServerClick
        Try
            Dim SaveFlag As Boolean = False
            Dim BObj As New LabPortalBLL
            Dim defaultDto As New ReferenceDoctorDto()

            If txtNewDoctorName.Value = "" Then
                _genfun.RunScript(Me, "ShowError('Warning','Enter Doctor Name');", False)
                txtNewDoctorName.Focus()
                Exit Sub
            ElseIf txtShortName.Value = "" Then
                _genfun.RunScript(Me, "ShowError('Warning','Enter Doctor Short Name');", False)
                txtShortName.Focus()
                Exit Sub
            End If

            Dim reval As Boolean = IsEmail(txtDocEmail.Value)
            If Not (reval Or txtDocEmail.Value.Trim = "") Then
                _genfun.RunScript(Me, "ShowError('Warning','Email Address is not Correct.');", False)
                txtDocEmail.Focus()
                Exit Sub
            End If
            ' On success, SaveReferenceDoctor also selects the new doctor as this bill's reference
            ' doctor.
            SaveFlag = SaveReferenceDoctor()
            RunScript("$('#btnAddDoctor').removeAttr('disabled');")

            If SaveFlag Then
                RunScript("ShowError('Info','Data Saved');")
                DisableControlsOnLoad()

            Else
                RunScript("ShowError('Info','Saving Failed');")

            End If

        Catch ex As Exception

            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Full reset: clears the doctor popup and the bill form, marks the page unchanged and rebinds
    ''' an empty grid.
    ''' </summary>
    Protected Sub btNew_ServerClick(sender As Object, e As EventArgs) Handles btNew.Click
        DisableControlsOnLoad()
        hdnChanged.Value = "0"
        DefaulColumnsValues()
        FillRepeater()
    End Sub

    ''' <summary>
    ''' Saves the doctor under the session's reference hospital. It returns True only when the
    ''' business layer returns a row. That row's code and name become the selected reference doctor.
    ''' </summary>
    Private Function SaveReferenceDoctor() As Boolean

        Dim _genfun As GenFunction
        Try
            ' The button is disabled at the start. The caller and the catch below re-enable it.
            RunScript("$('#btnAddDoctor').attr('disabled', 'disabled');")
            Dim lpbll As New LabPortalBLL
            Dim refDocDto As New ReferenceDoctorDto()
            Dim dt As New DataTable

            With refDocDto
                .DOC_ALIAS = txtShortName.Value
                .DOC_EMAIL = txtDocEmail.Value
                .DOC_MOBILE = txtDocMob.Value
                .DOC_NAME = txtNewDoctorName.Value
                .DOC_QUAL = txtDocQualification.Value
                .RH_CODE = Session("LPRHCode")
                .US_CODE = userCode
            End With

            dt = lpbll.SaveReferenceDoctor(refDocDto)
            If dt.Rows.Count > 0 Then
                hidRefDoctor.Value = dt.Rows(0).Item("DO_CODE").ToString
                txtRefDoctor.Value = dt.Rows(0).Item("DOC_NAME").ToString
                Return True
            Else

                Return False
            End If
        Catch ex As Exception
            _genfun = New GenFunction
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Save .');")
            RunScript("$('#btnAddDoctor').removeAttr('disabled');")
            Return False

        End Try

    End Function


    Public Function IsEmail(ByVal email As String) As Boolean

        ' A Static local in an instance method keeps one Regex per page instance, so it is built
        ' once per request, not once per call.
        Static emailRegex As New Regex("^[_a-z0-9-]+(\.[a-z0-9-]+)*@[a-z0-9-]+(\.[a-z0-9-]+)*(\.[a-z]{2,4})$", RegexOptions.IgnoreCase)
        Return emailRegex.IsMatch(email)

    End Function

    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Save()

    End Sub


    ''' <summary>
    ''' Page method for the procedure search box. It returns an HTML list of matches for x("Word"),
    ''' or an empty string when nothing matches or the call fails.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function LoadData(ByVal x As Dictionary(Of String, String)) As String
        Dim StringBuilder As New StringBuilder()
        StringBuilder.Append("")
        Dim DocStr As String
        Try
            Dim regobj As New LabPortalBLL
            Dim DtDetail As New DataTable

            Dim strword, CssClass As String

            ' The dictionary must hold a "Word" key. A missing key throws, and the catch returns
            ' "".
            strword = x("Word")
            CssClass = ""
            ' The search is scoped to the hospital in the caller's session, because a shared page
            ' method can reach the session only through HttpContext.
            DtDetail = regobj.LabBilling_GetProcedure(Trim(HttpContext.Current.Session("HoCode")), x("Word"))

            ' The ul wrapper is written only when rows exist, so no matches gives "" rather than
            ' an empty list.
            If DtDetail.Rows.Count > 0 Then
                StringBuilder.AppendLine("<ul>")
            End If
            For Each row As DataRow In DtDetail.Rows

                ' Each item passes six values to the client InsertProcList: alias, description,
                ' code, rate, serial and cpt code, each escaped with ScriptArg. The visible label
                ' is the description with the search word highlighted.
                StringBuilder.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:InsertProcList('" & ScriptArg(row("PDC_ALIAS")) & "','" & ScriptArg(row("PDC_DESC")) & "','" & ScriptArg(row("PD_CODE")) & "','" & ScriptArg(row("PDN_RATE")) & "','" & ScriptArg(row("Slno")) & "','" & ScriptArg(row("cpt_code")) & "');"">" & HighlightText(row("PDC_DESC").ToString(), strword) & "</a></li>")

            Next
            If DtDetail.Rows.Count > 0 Then
                StringBuilder.AppendLine("</ul>")
            End If
            DocStr = StringBuilder.ToString()
        Catch ex As Exception
            Call New GenFunction().AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            Return ""
        End Try

        Return DocStr

    End Function
    ''' <summary>
    ''' Page method for the reference doctor search box. It is scoped to the session's reference
    ''' hospital and returns the same list shape, with Insertrefdoctor receiving the doctor name and
    ''' code.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function LoadRefDoctor(ByVal x As Dictionary(Of String, String)) As String

        Dim StringBuilder As New StringBuilder()
        StringBuilder.Append("")
        Dim DocStr As String
        Try
            Dim regobj As New LabPortalBLL
            Dim DtDetail As New DataTable

            Dim strword, CssClass As String

            strword = x("Word")
            CssClass = ""
            DtDetail = regobj.GetRefDoctor(Trim(HttpContext.Current.Session("LPRHCode")), strword, "")

            If DtDetail.Rows.Count > 0 Then
                StringBuilder.AppendLine("<ul>")
            End If
            For Each row As DataRow In DtDetail.Rows
                StringBuilder.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:Insertrefdoctor('" & ScriptArg(row("DOC_NAME")) & "','" & ScriptArg(row("DO_CODE")) & "');"">" & HighlightText(row("DOC_NAME").ToString(), strword) & "</a></li>")

            Next
            If DtDetail.Rows.Count > 0 Then
                StringBuilder.AppendLine("</ul>")
            End If
            DocStr = StringBuilder.ToString()
        Catch ex As Exception
            Call New GenFunction().AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            Return ""
        End Try

        Return DocStr


    End Function

    ''' <summary>
    ''' The value sits in a JavaScript string inside an HTML attribute. The browser decodes the
    ''' attribute first and then parses the script, so it is JavaScript-encoded first and
    ''' HTML-attribute-encoded last. DBNull and Nothing become "".
    ''' </summary>
    Private Shared Function ScriptArg(ByVal value As Object) As String
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(Convert.ToString(value)))
    End Function

    ''' <summary>
    ''' HTML-encodes text and wraps each case-insensitive occurrence of word in a red span, keeping
    ''' the original casing. For example, "Blood Sugar" with "su" gives "Blood &lt;span
    ''' style='color:red'&gt;Su&lt;/span&gt;gar".
    ''' </summary>
    Private Shared Function HighlightText(ByVal text As String, ByVal word As String) As String
        ' With an empty search word there is nothing to mark, so only the encoded text is
        ' returned.
        If String.IsNullOrEmpty(word) Then Return HttpUtility.HtmlEncode(text)
        Dim sb As New StringBuilder()
        Dim last As Integer = 0
        ' Regex.Escape makes the word match literally, so characters such as "(" or "." in a
        ' search do not act as pattern syntax.
        For Each m As Match In Regex.Matches(text, Regex.Escape(word), RegexOptions.IgnoreCase)
            ' The text between the previous match and this one is encoded and copied unchanged.
            sb.Append(HttpUtility.HtmlEncode(text.Substring(last, m.Index - last)))
            sb.Append("<span style='color:red'>").Append(HttpUtility.HtmlEncode(m.Value)).Append("</span>")
            ' last moves past the match. It ends at the position after the final match, or stays 0
            ' when there is no match.
            last = m.Index + m.Length
        Next
        ' Whatever follows the last match is appended. With no match, this is the whole encoded
        ' text.
        sb.Append(HttpUtility.HtmlEncode(text.Substring(last)))
        Return sb.ToString()
    End Function
End Class
