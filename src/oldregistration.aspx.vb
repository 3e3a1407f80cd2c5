Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core

''' <summary>
''' Patient registration page where the user supplies the patient number. It keeps a grid of doctor
''' and fee-date rows in a Repeater, using the hidden fields of each item as the only store between
''' postbacks. The footer of the Repeater is the entry row. On save it builds an OldpatDto with one
''' ActfeeDTO per grid row and passes it to RegistrationBLL.Saveoldpatient.
''' </summary>
Public Class OP_oldregistration
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents divLoadMessage As Global.System.Web.UI.UpdateProgress
    Protected WithEvents savebtn As Global.System.Web.UI.WebControls.Button
    Protected WithEvents chkpatexists As Global.System.Web.UI.WebControls.Button
    Protected WithEvents hfmhcode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hfoucode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hfopdcCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hfuserCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents divPatientTitle As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtPatientID As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents lblRegDate As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtRegDate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents lblCustomer As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtCustomer As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidCustCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents Label1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtregrenwldate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents cmbPatientType As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents cmbPaymentType As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents cmbfileType As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents cmbtitle As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtFirstName As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents cmbGender As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtDOB As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAgeYears As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAgeMonths As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAgeDays As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAdd1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAdd3 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAdd4 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtschemval As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnschemecode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtReligion As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidReligion As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtCity As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidCity As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtRelation As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidRelation As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtrelname As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidrelname As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtOccupation As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidOccupation As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtOrganisation As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidOrganisation As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtPincode As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidPincode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtPhone As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidPhone As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtMaritalStatus As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidMaritalStatus As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtRegion As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidRegion As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtmobPhone As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidmobphone As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents chkNAEmail As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents txtEmail As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents RegularExpressionValidator1 As Global.System.Web.UI.WebControls.RegularExpressionValidator
    Protected WithEvents imgPhoto As Global.System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents txtoffAdd1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtoffAdd3 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtoffAdd4 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents Text1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents Hidden1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents Text2 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents Hidden2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents RptRegistration As Global.System.Web.UI.WebControls.Repeater
    Protected WithEvents btnCloseImgUpload As Global.System.Web.UI.HtmlControls.HtmlInputSubmit
    Protected WithEvents btnRegistration As Global.System.Web.UI.HtmlControls.HtmlInputSubmit
    Protected WithEvents btnRegClose As Global.System.Web.UI.HtmlControls.HtmlInputSubmit
    Protected WithEvents btSex As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents UpdatePanel2 As Global.System.Web.UI.UpdatePanel
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' A page instance is created per request, so these helpers are new on every request and hold
    ''' no state across postbacks.
    ''' </summary>
    Dim _genfun As New GenFunction
    Dim _settingsBLL As New SettingsBLL
    Dim _registrationBLL As New RegistrationBLL
    ''' <summary>
    ''' The code relies on ConvertToDate filling its second argument, so these fields are written
    ''' only in savebtn_Click. They start at Date's default on every request.
    ''' </summary>
    Dim billDate As Date
    Dim DOB As Date
    Dim renwldate As Date
    Dim vstdate As Date


    ''' <summary>
    ''' Runs on every request, postbacks included. If any of the four session keys is absent,
    ''' calling ToString on Nothing throws. Everything after that point, including the first-load
    ''' binding, is then skipped and the exception is only logged.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _genfun.CheckSession()

            ' These hidden fields carry the session values to the page. savebtn_Click later reads
            ' the user, counter and HoCode values back from them, not from Session.
            hfmhcode.Value = Session("HoCode").ToString()
            hfoucode.Value = Session("OpCounter").ToString()
            hfopdcCode.Value = Session("OPDCode").ToString()
            hfuserCode.Value = Session("UserCode").ToString()

            ' Dropdown items and the registration date are filled only on first load. Postbacks
            ' rely on view state to keep them.
            If Not IsPostBack Then
                Dim PatientType As New DataTable
                Dim dt As New DataTable

                ' Empty strings are passed as the two filter arguments, and the result is bound
                ' with PTC_DESC shown and PT_CODE as the value.
                PatientType = _settingsBLL.Getpatienttype("", "")
                cmbPatientType.DataSource = PatientType
                cmbPatientType.DataTextField = "PTC_DESC"
                cmbPatientType.DataValueField = "PT_CODE"
                cmbPatientType.DataBind()

                ' An empty salutation code lists the titles. btSex_ServerClick calls the same
                ' method with the selected code to get a single salutation's row.
                dt = _registrationBLL.GetSalutationForRegistration("")
                cmbtitle.DataSource = dt
                cmbtitle.DataTextField = "SaAlias"
                cmbtitle.DataValueField = "SaCode"
                cmbtitle.DataBind()

                Dim strCurDate As String
                ' The current date comes from BillRefundBLL as a string. It is parsed as
                ' dd/MM/yyyy and written back with the invariant culture, so txtRegDate always
                ' holds that format, which savebtn_Click parses again.
                strCurDate = New BillRefundBLL().GetDate()

                Dim dtmDate As New Date()
                _genfun.ConvertToDate(strCurDate, dtmDate, "dd/MM/yyyy")
                txtRegDate.Value = dtmDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)


                ' Binding an empty table still makes the Repeater render its header and footer
                ' templates. The footer holds the doctor and fee-date inputs that
                ' RptRegistration_ItemCommand reads.
                Dim footdt As New DataTable
                RptRegistration.DataSource = footdt
                RptRegistration.DataBind()


            End If
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Handles AddRow, EditRow, DeleteRow and ClearTxt. Nothing keeps the grid on the server, so
    ''' each command rebuilds a DataTable from the hidden fields of the current items. Slno is
    ''' renumbered from 1 each time.
    ''' </summary>
    Protected Sub RptRegistration_ItemCommand(source As Object, e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles RptRegistration.ItemCommand
        Try
            Dim dt As New DataTable
            Dim dr As DataRow
            Dim i As Integer
            Dim intslno As Integer = 1
            ' ItemSlno is declared but never filled by these commands.
            dt.Columns.Add("Slno")
            dt.Columns.Add("Doctor")
            dt.Columns.Add("DoCode")
            dt.Columns.Add("feedate")
            dt.Columns.Add("visit")
            dt.Columns.Add("ItemSlno")
            Select Case e.CommandName
                Case "AddRow"
                    With RptRegistration
                        dt.Clear()

                        For i = 0 To RptRegistration.Items.Count - 1
                            dr = dt.NewRow
                            ' A row whose hidslno equals the footer's lblfootslno is skipped,
                            ' because EditRow has copied that row into the footer. Example: with
                            ' rows 1, 2 and 3, editing 2 sets the label to "2". AddRow then keeps
                            ' old rows 1 and 3 as Slno 1 and 2 and appends the edited values as
                            ' Slno 3.
                            If CType(.Controls(RptRegistration.Controls.Count - 1).Controls(0).FindControl("lblfootslno"), HtmlGenericControl).InnerHtml <> CType(.Items(i).FindControl("hidslno"), HtmlInputHidden).Value Then
                                dr("Slno") = intslno
                                dr("Doctor") = CType(.Items(i).FindControl("hidDoctor"), HtmlInputHidden).Value
                                dr("DoCode") = CType(.Items(i).FindControl("hidDoCode"), HtmlInputHidden).Value
                                dr("feedate") = CType(.Items(i).FindControl("hidfeedate"), HtmlInputHidden).Value
                                dr("visit") = CType(.Items(i).FindControl("hidvisit"), HtmlInputHidden).Value
                                dt.Rows.Add(dr)
                                intslno = intslno + 1
                            End If

                        Next i
                    End With

                    ' The last control of the Repeater is the footer item. FindControl through its
                    ' first child reaches the entry inputs of the footer.
                    With RptRegistration.Controls(RptRegistration.Controls.Count - 1).Controls(0)
                        dr = dt.NewRow
                        ' A new row is added only when both a doctor hidden value and a fee date
                        ' are present. Otherwise a warning script is registered and the table is
                        ' rebound with only the rows kept above.
                        If CType(.FindControl("hdfFootDoctor"), HtmlInputHidden).Value <> "" Then
                            If CType(.FindControl("txtfeedate"), HtmlInputText).Value <> "" Then
                                dr("Slno") = intslno
                                dr("Doctor") = CType(.FindControl("hdfFootDoctor"), HtmlInputHidden).Value
                                dr("DoCode") = CType(.FindControl("hidFootDoCode"), HtmlInputHidden).Value
                                dr("feedate") = CType(.FindControl("txtfeedate"), HtmlInputText).Value
                                dr("visit") = CType(.FindControl("txtSession"), HtmlInputText).Value
                                dt.Rows.Add(dr)
                                intslno = intslno + 1
                            Else
                                RunScript("ShowError('Warning','Enter fee date');")
                            End If
                        Else
                            RunScript("ShowError('Warning','Select a doctor');")
                        End If
                    End With

                    ' DataBind recreates the footer from its template, so the entry inputs come
                    ' back empty. Focus is therefore set on the txtDoctor of the new footer, not
                    ' the old one.
                    dt.AcceptChanges()
                    RptRegistration.DataSource = dt
                    RptRegistration.DataBind()

                    RptRegistration.Controls(RptRegistration.Controls.Count - 1).Controls(0).FindControl("txtDoctor").Focus()
                    ' This view state flag is set to "Y" after every AddRow, whether or not a row
                    ' was actually added.
                    Me.ViewState("Added") = "Y"

                ' EditRow changes no rows. It only copies the matching item's values, and its
                ' serial number, into the footer. The old row stays visible until the next AddRow
                ' drops it by that number.
                Case "EditRow"
                    With RptRegistration
                        dt.Clear()

                        For i = 0 To RptRegistration.Items.Count - 1
                            If e.CommandArgument = CType(.Items(i).FindControl("hidslno"), HtmlInputHidden).Value Then
                                With RptRegistration.Controls(RptRegistration.Controls.Count - 1).Controls(0)
                                    CType(.FindControl("lblfootslno"), HtmlGenericControl).InnerHtml = CType(RptRegistration.Items(i).FindControl("hidslno"), HtmlInputHidden).Value
                                    CType(.FindControl("txtDoctor"), HtmlInputText).Value = CType(RptRegistration.Items(i).FindControl("hidDoctor"), HtmlInputHidden).Value
                                    CType(.FindControl("hdfFootDoctor"), HtmlInputHidden).Value = CType(RptRegistration.Items(i).FindControl("hidDoctor"), HtmlInputHidden).Value
                                    CType(.FindControl("hidFootDoCode"), HtmlInputHidden).Value = CType(RptRegistration.Items(i).FindControl("hidDoCode"), HtmlInputHidden).Value
                                    CType(.FindControl("txtfeedate"), HtmlInputText).Value = CType(RptRegistration.Items(i).FindControl("hidfeedate"), HtmlInputHidden).Value
                                    CType(.FindControl("txtSession"), HtmlInputText).Value = CType(RptRegistration.Items(i).FindControl("hidvisit"), HtmlInputHidden).Value
                                End With
                            End If
                        Next i
                    End With

                ' The table is rebuilt without the item whose hidslno matches the command
                ' argument, and the remaining rows are renumbered. Example: deleting 2 from rows
                ' 1, 2 and 3 leaves old row 3 as Slno 2.
                Case "DeleteRow"
                    With RptRegistration
                        dt.Clear()
                        For i = 0 To RptRegistration.Items.Count - 1
                            If e.CommandArgument <> CType(.Items(i).FindControl("hidslno"), HtmlInputHidden).Value Then
                                dr = dt.NewRow
                                dr("Slno") = intslno
                                dr("Doctor") = CType(.Items(i).FindControl("hidDoctor"), HtmlInputHidden).Value
                                dr("DoCode") = CType(.Items(i).FindControl("hidDoCode"), HtmlInputHidden).Value
                                dr("feedate") = CType(.Items(i).FindControl("hidfeedate"), HtmlInputHidden).Value
                                dr("visit") = CType(.Items(i).FindControl("hidvisit"), HtmlInputHidden).Value
                                dt.Rows.Add(dr)
                                intslno = intslno + 1
                            End If
                        Next
                        dt.AcceptChanges()
                        RptRegistration.DataSource = dt
                        RptRegistration.DataBind()
                    End With
                ' Only the input values of the footer are cleared. lblfootslno is left as is, so a
                ' row picked by EditRow is still skipped by the next AddRow.
                Case "ClearTxt"
                    'Clear text boxes
                    With RptRegistration.Controls(RptRegistration.Controls.Count - 1).Controls(0)
                        CType(.FindControl("txtDoctor"), HtmlInputText).Value = ""
                        CType(.FindControl("hdfFootDoctor"), HtmlInputHidden).Value = ""
                        CType(.FindControl("hidFootDoCode"), HtmlInputHidden).Value = ""
                        CType(.FindControl("txtfeedate"), HtmlInputText).Value = ""
                        CType(.FindControl("txtSession"), HtmlInputText).Value = ""
                    End With

            End Select
            ' Registered after any command name, matched or not, unless an exception was thrown
            ' first.
            RunScript("chkmailfunc();")
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' The optional flag wraps the script in a jQuery document-ready callback. The final True makes
    ''' ScriptManager add the script tags itself.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag = True Then Script = "$(document).ready(function() {   " & Script & "});"
        ' The key is a timestamp plus a Rnd value in [0,1). Two scripts registered in the same
        ' second get different keys unless Rnd repeats, so neither is dropped as a duplicate of
        ' the same type and key.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
    ''' <summary>
    ''' Copies the form into an OldpatDto, adds a child ActfeeDTO for each grid row, and saves
    ''' everything in one Saveoldpatient call.
    ''' </summary>
    Protected Sub savebtn_Click(sender As Object, e As System.EventArgs) Handles savebtn.Click
        Dim oldpatdto As New OldpatDto
        ' The registration date is joined to the current time of day before parsing. For example,
        ' the txtRegDate text plus " 02:15:09 PM" must match the "dd/MM/yyyy hh:mm:ss tt" format.
        _genfun.ConvertToDate(txtRegDate.Value & " " & TimeOfDay.ToString("hh:mm:ss tt"), billDate, "dd/MM/yyyy hh:mm:ss tt")
        ' DOB has no time part, so it is parsed with the date-only format.
        _genfun.ConvertToDate(txtDOB.Value, DOB, "dd/MM/yyyy")
        ' The renewal date gets the same time-of-day suffix and format as the registration date.
        _genfun.ConvertToDate(txtregrenwldate.Value & " " & TimeOfDay.ToString("hh:mm:ss tt"), renwldate, "dd/MM/yyyy hh:mm:ss tt")
        ' Only this copy of the patient number is upper-cased and has apostrophes replaced by
        ' spaces. The child ActfeeDTO rows below take txtPatientID.Value unchanged.
        oldpatdto.PT_NO = txtPatientID.Value.ToUpper.Replace("'", " ")
        oldpatdto.PTD_DATE = billDate
        oldpatdto.PT_CODE = cmbPatientType.SelectedValue
        oldpatdto.PTC_TYPE = cmbPaymentType.SelectedValue
        oldpatdto.SA_CODE = cmbtitle.SelectedValue
        oldpatdto.PTC_PTNAME = txtFirstName.Value.ToUpper
        oldpatdto.PTC_LOADD1 = txtAdd1.Value
        oldpatdto.PTC_LOADD2 = txtAdd3.Value
        oldpatdto.PTC_LOADD3 = txtAdd4.Value
        oldpatdto.RG_CODE = hidRegion.Value
        oldpatdto.PTC_SEX = cmbGender.SelectedValue
        oldpatdto.PTD_DOB = DOB
        oldpatdto.PTN_YEARAGE = txtAgeYears.Value
        oldpatdto.PTN_MONTHAGE = txtAgeMonths.Value
        oldpatdto.PTN_DAYAGE = txtAgeDays.Value
        oldpatdto.RE_CODE = hidRelation.Value
        oldpatdto.OC_CODE = hidOccupation.Value
        oldpatdto.RL_CODE = hidReligion.Value
        oldpatdto.PTC_RELATION = txtrelname.Value
        oldpatdto.PTC_FILETYPE = cmbfileType.SelectedValue
        oldpatdto.PTD_RENW = renwldate
        ' PTC_ENT and PTC_KIOSKVIEW are constants on every save, and ATC_ENT on each child row is
        ' set to the same "O".
        oldpatdto.PTC_ENT = "O"
        oldpatdto.US_CODE = hfuserCode.Value
        ' CT_CODE takes the OpCounter session value that Page_Load placed in hfoucode.
        oldpatdto.CT_CODE = hfoucode.Value
        oldpatdto.PTC_KIOSKVIEW = "Y"
        oldpatdto.PTC_LOPIN = txtPincode.Value
        oldpatdto.PTC_LOPHONE = txtPhone.Value
        oldpatdto.PTC_PRADD1 = txtoffAdd1.Value
        oldpatdto.PTC_PRADD2 = txtoffAdd3.Value
        oldpatdto.PTC_PRADD3 = txtoffAdd4.Value
        oldpatdto.OR_CODE = hidOrganisation.Value
        ' Text1 and Text2 feed the PR pin and phone, matching txtPincode and txtPhone on the LO
        ' side.
        oldpatdto.PTC_PRPIN = Text1.Value
        oldpatdto.PTC_PRPHONE = Text2.Value
        oldpatdto.PTC_EMAIL = txtEmail.Value
        oldpatdto.PTC_MOBILE = txtmobPhone.Value
        oldpatdto.MS_CODE = hidMaritalStatus.Value
        oldpatdto.mhcode = hfmhcode.Value
        oldpatdto.CU_CODE = hidCustCode.Value
        oldpatdto.SC_CODE = hdnschemecode.Value

        ' Items are visited in display order, with i starting at 1 so it can serve as the serial
        ' number. Item i-1 is read each time.
        If RptRegistration.Items.Count > 0 Then
            With RptRegistration
                For i As Integer = 1 To RptRegistration.Items.Count
                    Dim actfeedto As New ActfeeDTO()
                    ' vstdate is a single page field reused on each pass. Date is a value type, so
                    ' each VSD_DATE keeps its own copy of the parsed fee date.
                    _genfun.ConvertToDate(CType(.Items(i - 1).FindControl("hidfeedate"), HtmlInputHidden).Value, vstdate, "dd/MM/yyyy")
                    actfeedto.DO_CODE = CType(.Items(i - 1).FindControl("hidDoCode"), HtmlInputHidden).Value
                    ' Every child row gets the total number of grid rows, not its own position.
                    actfeedto.ATN_VISITS = RptRegistration.Items.Count
                    actfeedto.VSD_DATE = vstdate
                    ' The serial number is zero-padded to ten characters, so the third row becomes
                    ' "0000000003".
                    actfeedto.VSC_SLNO = i.ToString.PadLeft(10, "0"c)
                    actfeedto.ATC_ENT = "O"
                    actfeedto.PT_NO = txtPatientID.Value
                    actfeedto.VSC_MHCODE = hfmhcode.Value

                    oldpatdto.listoldpat.Add(actfeedto)
                Next
            End With
        End If


        ' Success and failure are reported only through the returned Boolean. On success the
        ' client shows a message and then reloads the page in the browser, which discards the form
        ' and the grid.
        Dim isSave As Boolean = _registrationBLL.Saveoldpatient(oldpatdto)

        If isSave = True Then
            'SuccessFully Save'
            RunScript("ShowError('Info','Saved Successfully'); location.reload();")
        Else
            'Not Save'
            RunScript("ShowError('Warning','Cannot save.Something went wrong');")
        End If


    End Sub

    ''' <summary>
    ''' Pads the entered number with leading zeros to ten characters before checking it, so "123" is
    ''' checked as "0000000123". The lookup is expected to return at least one row with a cnt
    ''' column.
    ''' </summary>
    Protected Sub chkpatexists_Click(sender As Object, e As System.EventArgs) Handles chkpatexists.Click
        txtPatientID.Value = txtPatientID.Value.PadLeft(10, "0"c)
        Dim dt As DataTable
        dt = _registrationBLL.Getpatientnoexistance(txtPatientID.Value)

        ' A count of "0" means the number is free and the code falls through. Any other count
        ' clears the field, warns the user and stops.
        If dt.Rows(0).Item("cnt").ToString = "0" Then
        Else
            txtPatientID.Value = ""
            RunScript("ShowError('Warning','Patient number exists');")
            txtPatientID.Focus()
            Exit Sub

        End If

        ' Empty input pads to all zeros. When that number is free, the field is set back to blank
        ' rather than left as a string of zeros.
        If txtPatientID.Value = "0000000000" Then
            txtPatientID.Value = ""

        Else
            txtFirstName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sets the gender dropdown from the sex stored for the chosen title. The value "O" maps to the
    ''' "Select" item, and any other value is used directly as the gender value.
    ''' </summary>
    Protected Sub btSex_ServerClick(sender As Object, e As System.EventArgs) Handles btSex.ServerClick
        Dim dt As New DataTable
        Dim strSex As String = ""
        Try
            dt = _registrationBLL.GetSalutationForRegistration(cmbtitle.SelectedValue)
            ' Only the first returned row is used, and an empty result throws and is logged the
            ' same way.
            If dt.Rows(0).Item("SAC_SEX").ToString = "O" Then
                strSex = "Select"
            Else
                strSex = dt.Rows(0).Item("SAC_SEX").ToString
            End If
            ' If cmbGender has no item with this value, the SelectedValue setter throws. The
            ' exception is caught and logged, and the gender is left unchanged.
            cmbGender.SelectedValue = strSex
            txtFirstName.Focus()
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Changing the patient type refreshes the scheme text and code from that type's fee settings.
    ''' </summary>
    Protected Sub cmbPatientType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPatientType.SelectedIndexChanged

        Try
            GetPatientTypeDetails()
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the scheme description and code from the first row returned for the selected patient
    ''' type. These fill txtschemval and hdnschemecode, and savebtn_Click sends the code as SC_CODE.
    ''' </summary>
    Private Sub GetPatientTypeDetails()
        Try

            Dim tblPatientDetails As New DataTable
            tblPatientDetails = _registrationBLL.CheckPatientFee(cmbPatientType.SelectedValue)

            If tblPatientDetails.Rows.Count > 0 Then
                ' IIf evaluates both branches, but ToString on a DBNull value gives an empty
                ' string, so a null column yields "" either way.
                txtschemval.Value = IIf(IsDBNull(tblPatientDetails.Rows(0).Item("Scc_Desc")), "", tblPatientDetails.Rows(0).Item("Scc_Desc").ToString)
                hdnschemecode.Value = IIf(IsDBNull(tblPatientDetails.Rows(0).Item("Sc_Code")), "", tblPatientDetails.Rows(0).Item("Sc_Code").ToString)
            Else
                ' With no matching row, both scheme fields are cleared, so a scheme from the
                ' previously selected type is not carried over.
                txtschemval.Value = ""
                hdnschemecode.Value = ""
            End If


        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
