Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class op_oldregistration_aspx
    Inherits Global.OP_oldregistration

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/OP/oldregistration.aspx"
        If Not op_oldregistration_aspx.__initialized Then
            op_oldregistration_aspx.__stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/OP/oldregistration.aspx"
            dependencies(1) = "~/OP/oldregistration.aspx.vb"
            op_oldregistration_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            op_oldregistration_aspx.__initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As New ScriptManager()
        Me.ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"">" & vbCrLf & "                Processing.. Please Wait...</div>" & vbCrLf & "        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        Me.divLoadMessage = ctrl
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        ctrl.ID = "divLoadMessage"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlsavebtn() As Button
        Dim ctrl As New Button()
        Me.savebtn = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "savebtn"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display:none")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkpatexists() As Button
        Dim ctrl As New Button()
        Me.chkpatexists = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkpatexists"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display:none")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhfmhcode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hfmhcode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hfmhcode"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhfoucode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hfoucode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hfoucode"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhfopdcCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hfopdcCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hfopdcCode"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhfuserCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hfuserCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hfuserCode"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivPatientTitle() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divPatientTitle = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TitleDisplay")
        ctrl.ID = "divPatientTitle"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                Old Registration" & vbCrLf & "             "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientID() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPatientID = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPatientID"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 94%; text-transform: uppercase")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblRegDate() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("label")
        Me.lblRegDate = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lblRegDate"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                Date"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtRegDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRegDate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        ctrl.ID = "txtRegDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 94%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "2")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblCustomer() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("label")
        Me.lblCustomer = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "lblCustomer"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                Customer"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCustomer() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCustomer = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtCustomer"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Customer")
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "6")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 94%;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidCustCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidCustCode = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidCustCode"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLabel1() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("label")
        Me.Label1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Label1"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                Registration Renewal"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtregrenwldate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtregrenwldate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        ctrl.ID = "txtregrenwldate"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 94%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "javascript:NewCal('txtregrenwldate','ddmmyyyy')")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "7")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbPatientType() As DropDownList
        Dim ctrl As New DropDownList()
        Me.cmbPatientType = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmbPatientType"
        CType(ctrl, IAttributeAccessor).SetAttribute("name", "cmbPatientType")
        ctrl.TabIndex = CShort(3)
        CType(ctrl, IAttributeAccessor).SetAttribute("size", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100%;")
        ctrl.AutoPostBack = True
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As ListItem
        Dim item As New ListItem()
        item.Value = "C"
        item.Text = "Cash"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As ListItem
        Dim item As New ListItem()
        item.Value = "R"
        item.Text = "Credit"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As ListItem
        Dim item As New ListItem()
        item.Value = "M"
        item.Text = "Complimentary"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As ListItem
        Dim item As New ListItem()
        item.Value = "O"
        item.Text = "OpCredit"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control5())
        __ctrl.Add(Me.__BuildControl__control6())
        __ctrl.Add(Me.__BuildControl__control7())
        __ctrl.Add(Me.__BuildControl__control8())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbPaymentType() As DropDownList
        Dim ctrl As New DropDownList()
        Me.cmbPaymentType = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmbPaymentType"
        ctrl.AutoPostBack = False
        ctrl.TabIndex = CShort(4)
        CType(ctrl, IAttributeAccessor).SetAttribute("name", "cmbPaymentType")
        CType(ctrl, IAttributeAccessor).SetAttribute("onchange", "DisableCustomer(this.name)")
        CType(ctrl, IAttributeAccessor).SetAttribute("size", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 98%;")
        Me.__BuildControl__control4(ctrl.Items)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As ListItem
        Dim item As New ListItem()
        item.Value = "C"
        item.Text = "Chart"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As ListItem
        Dim item As New ListItem()
        item.Value = "F"
        item.Text = "File"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As ListItem
        Dim item As New ListItem()
        item.Value = "B"
        item.Text = "Both"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control10())
        __ctrl.Add(Me.__BuildControl__control11())
        __ctrl.Add(Me.__BuildControl__control12())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbfileType() As DropDownList
        Dim ctrl As New DropDownList()
        Me.cmbfileType = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmbfileType"
        ctrl.AutoPostBack = False
        CType(ctrl, IAttributeAccessor).SetAttribute("name", "cmbfileType")
        ctrl.TabIndex = CShort(5)
        CType(ctrl, IAttributeAccessor).SetAttribute("size", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 98%;")
        Me.__BuildControl__control9(ctrl.Items)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbtitle() As DropDownList
        Dim ctrl As New DropDownList()
        Me.cmbtitle = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmbtitle"
        ctrl.AutoPostBack = False
        ctrl.TabIndex = CShort(8)
        CType(ctrl, IAttributeAccessor).SetAttribute("name", "cmbtitle")
        CType(ctrl, IAttributeAccessor).SetAttribute("onchange", "GetSex()")
        CType(ctrl, IAttributeAccessor).SetAttribute("size", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 11%;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtFirstName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtFirstName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtFirstName"
        ctrl.Name = "txtFirstName"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "9")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "First Name")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%; text-transform: uppercase;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 35
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText Mandatory")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As ListItem
        Dim item As New ListItem()
        item.Text = "Select"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As ListItem
        Dim item As New ListItem()
        item.Value = "M"
        item.Text = "Male"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As ListItem
        Dim item As New ListItem()
        item.Value = "F"
        item.Text = "Female"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As ListItem
        Dim item As New ListItem()
        item.Value = "T"
        item.Text = "Transgender"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As ListItem
        Dim item As New ListItem()
        item.Value = "O"
        item.Text = "Others"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control14())
        __ctrl.Add(Me.__BuildControl__control15())
        __ctrl.Add(Me.__BuildControl__control16())
        __ctrl.Add(Me.__BuildControl__control17())
        __ctrl.Add(Me.__BuildControl__control18())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbGender() As DropDownList
        Dim ctrl As New DropDownList()
        Me.cmbGender = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("name", "cmbGender")
        CType(ctrl, IAttributeAccessor).SetAttribute("size", "1")
        ctrl.ID = "cmbGender"
        ctrl.CssClass = "Mandatory"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 11%;")
        ctrl.TabIndex = CShort(10)
        Me.__BuildControl__control13(ctrl.Items)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDOB() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtDOB = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtDOB"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText Mandatory ")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "16")
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 1%;width: 10%")
        CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "javascript:NewCal('txtDOB','ddmmyyyy')")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAgeYears() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAgeYears = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAgeYears"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "17")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "YY")
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:3%;" & vbCrLf & "                                                                            padding-left: 1px;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAgeMonths() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAgeMonths = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAgeMonths"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "18")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "MM")
        ctrl.MaxLength = 2
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 3%;" & vbCrLf & "                                                                            padding-left: 1px;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAgeDays() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAgeDays = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAgeDays"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "19")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD")
        ctrl.MaxLength = 2
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 3%;" & vbCrLf & "                                                                            padding-left: 1px;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAdd1() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAdd1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAdd1"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "12")
        ctrl.Name = "txtAdd1"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Address")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97.5%; text-transform: uppercase;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAdd3() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAdd3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAdd3"
        ctrl.Name = "txtAdd3"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "13")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Street")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%; text-transform: uppercase;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAdd4() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAdd4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAdd4"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "14")
        ctrl.Name = "txtAdd4"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Location")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%; text-transform: uppercase;")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtschemval() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtschemval = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtschemval"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Scheme")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnschemecode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnschemecode = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hdnschemecode"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtReligion() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtReligion = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "txtReligion"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Religion")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "15")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtReligion"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidReligion() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidReligion = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidReligion"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCity() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCity = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtCity"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "11")
        ctrl.Name = "txtCity"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "City")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:95%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 30
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidCity() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidCity = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidCity"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtRelation() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRelation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtRelation"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
        ctrl.Name = "txtRelation"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Relation")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 50
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidRelation() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidRelation = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidRelation"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtrelname() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtrelname = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtrelname"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "21")
        ctrl.Name = "txtrelname"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Relative name")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidrelname() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidrelname = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidrelname"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtOccupation() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtOccupation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtOccupation"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "22")
        ctrl.Name = "txtOccupation"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Occupation")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 50
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidOccupation() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidOccupation = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidOccupation"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganisation() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtOrganisation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtOrganisation"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "23")
        ctrl.Name = "txtOrganisation"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Organisation")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:95%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidOrganisation() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidOrganisation = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidOrganisation"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPincode() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPincode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPincode"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "24")
        ctrl.Name = "txtPincode"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Pincode")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidPincode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidPincode = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidPincode"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPhone() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPhone = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPhone"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "25")
        ctrl.Name = "txtPhone"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Phone Number")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidPhone() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidPhone = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidPhone"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtMaritalStatus() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtMaritalStatus = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtMaritalStatus"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "26")
        ctrl.Name = "txtMaritalStatus"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Marital Status")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 50
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidMaritalStatus() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidMaritalStatus = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidMaritalStatus"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtRegion() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRegion = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtRegion"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "27")
        ctrl.Name = "txtRegion"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Region")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidRegion() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidRegion = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidRegion"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtmobPhone() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtmobPhone = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtmobPhone"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "28")
        ctrl.Name = "txtmobPhone"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Mobile Phone Number")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidmobphone() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidmobphone = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidmobphone"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkNAEmail() As CheckBox
        Dim ctrl As New CheckBox()
        Me.chkNAEmail = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkNAEmail"
        ctrl.Enabled = True
        ctrl.TabIndex = CShort(29)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtEmail() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtEmail = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtEmail"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "30")
        ctrl.Name = "txtEmail"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "yourmail@domain.com")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%; text-transform: lowercase;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 70
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator1() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator1"
        ctrl.Display = ValidatorDisplay.Dynamic
        ctrl.ErrorMessage = "Please Enter Valid Email"
        ctrl.ForeColor = System.Drawing.Color.FromArgb(255, 51, 0)
        ctrl.ControlToValidate = "txtEmail"
        ctrl.SetFocusOnError = True
        ctrl.ValidationExpression = "\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlimgPhoto() As HtmlImage
        Dim ctrl As New HtmlImage()
        Me.imgPhoto = ctrl
        ctrl.TemplateControl = Me
        ctrl.Src = "../Img/nophoto.png"
        ctrl.ID = "imgPhoto"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow LGBorder")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 4px; border-color: rgb(168, 168, 168); height: 90%; width: 50%;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtoffAdd1() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtoffAdd1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtoffAdd1"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "31")
        ctrl.Name = "txtoffAdd1"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Official Address")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 99.5%; text-transform: uppercase;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtoffAdd3() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtoffAdd3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtoffAdd3"
        ctrl.Name = "txtoffAdd3"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "32")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Street")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; text-transform: uppercase;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtoffAdd4() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtoffAdd4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtoffAdd4"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "33")
        ctrl.Name = "txtoffAdd4"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Location")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; text-transform: uppercase;")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlText1() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.Text1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "Text1"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "34")
        ctrl.Name = "txtPincode"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Pincode")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden1() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.Hidden1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Hidden1"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlText2() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.Text2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "Text2"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "35")
        ctrl.Name = "txtPhone"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Phone Number")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewText")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHidden2() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.Hidden2 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Hidden2"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control19(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 1625, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                                         ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control24
        Return ctrl
    End Function

    Public Sub __DataBind__control24(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidslno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control25
        Return ctrl
    End Function

    Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 10%;")
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control24()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(literal)
        parser.AddParsedSubObject(Me.__BuildControl__control25())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                                         ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control27
        Return ctrl
    End Function

    Public Sub __DataBind__control27(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(container.DataItem("Doctor"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidDoctor"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control28
        Return ctrl
    End Function

    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(container.DataItem("Doctor"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidDoCode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control29
        Return ctrl
    End Function

    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(container.DataItem("DoCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "fixedtable")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 30%;")
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control27()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(literal)
        parser.AddParsedSubObject(Me.__BuildControl__control28())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                          "))
        parser.AddParsedSubObject(Me.__BuildControl__control29())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control31
        Return ctrl
    End Function

    Public Sub __DataBind__control31(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(container.DataItem("feedate"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidfeedate"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control32
        Return ctrl
    End Function

    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(container.DataItem("feedate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "fixedtable")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 30%;")
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control31()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(literal)
        parser.AddParsedSubObject(Me.__BuildControl__control32())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                                         ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control34
        Return ctrl
    End Function

    Public Sub __DataBind__control34(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(container.DataItem("visit"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidvisit"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control35
        Return ctrl
    End Function

    Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(container.DataItem("visit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 30%;")
        CType(cell, IAttributeAccessor).SetAttribute("class", "fixedtable")
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control34()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(literal)
        parser.AddParsedSubObject(Me.__BuildControl__control35())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As ImageButton
        Dim ctrl As New ImageButton()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ImageButton1"
        ctrl.ImageUrl = "../Img/Edit.png"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ctrl.CommandName = "EditRow"
        ctrl.CssClass = "NewButton nd usreditbtnright"
        ctrl.ToolTip = "Edit Item"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control37
        Return ctrl
    End Function

    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.CommandArgument = System.Convert.ToString(container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center;")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control37())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As ImageButton
        Dim ctrl As New ImageButton()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "imgDelete"
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Clear")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px;" & vbCrLf & "                                                            cursor: pointer;")
        ctrl.CssClass = "NewButton nd"
        ctrl.ImageUrl = "../Img/Clear.png"
        ctrl.ToolTip = "Delete Row"
        ctrl.CommandName = "DeleteRow"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control39
        Return ctrl
    End Function

    Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.CommandArgument = System.Convert.ToString(container.DataItem("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center;")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control39())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        " & vbCrLf & "                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control22(ByVal __ctrl As HtmlTableCellCollection)
        __ctrl.Add(Me.__BuildControl__control23())
        __ctrl.Add(Me.__BuildControl__control26())
        __ctrl.Add(Me.__BuildControl__control30())
        __ctrl.Add(Me.__BuildControl__control33())
        __ctrl.Add(Me.__BuildControl__control36())
        __ctrl.Add(Me.__BuildControl__control38())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As HtmlTableRow
        Dim row As New HtmlTableRow()
        row.TemplateControl = Me
        row.ID = "rwSeleceted"
        Me.__BuildControl__control22(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        parser.AddParsedSubObject(Me.__BuildControl__control21())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("label")
        ctrl.TemplateControl = Me
        ctrl.ID = "lblfootslno"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtDoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "36")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4 nd")
        ctrl.Value = ""
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdfFootDoctor"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidFootDoCode"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtfeedate"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "37")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4 nd")
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "javascript:NewCal('RptRegistration_txtfeedate','ddmmyyyy')")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSession"
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "38")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4 nd")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidFootItemSlno"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As ImageButton
        Dim ctrl As New ImageButton()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ImageUrl = "../Img/OK.png"
        ctrl.TabIndex = CShort(39)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ctrl.CommandName = "AddRow"
        ctrl.CssClass = "NewButton nd"
        ctrl.ID = "imgAdd"
        ctrl.ToolTip = "Add Item"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As ImageButton
        Dim ctrl As New ImageButton()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ImageUrl = "../Img/Clear.png"
        ctrl.TabIndex = CShort(40)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ctrl.CommandName = "ClearTxt"
        ctrl.CssClass = "NewButton nd"
        ctrl.ID = "ImageButton4"
        ctrl.ToolTip = "Clear"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control40(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                <tr bgcolor=""#f0efef"">" & vbCrLf & "                                                    <td style=""width: 5%;"">" & vbCrLf & "                                                    "))
        parser.AddParsedSubObject(Me.__BuildControl__control41())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control42())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control43())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control44())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control45())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                       " & vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""width: 9%;"">" & vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control46())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1625, 281, True))
        parser.AddParsedSubObject(Me.__BuildControl__control47())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control48())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class='' style=""width: 5%; text-align: center;"">" & vbCrLf & "                                                        "))
        parser.AddParsedSubObject(Me.__BuildControl__control49())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1906, 265, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRptRegistration() As Repeater
        Dim ctrl As New Repeater()
        Me.RptRegistration = ctrl
        ctrl.TemplateControl = Me
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control19))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control40))
        ctrl.ID = "RptRegistration"
        ctrl.Visible = True
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnCloseImgUpload() As HtmlInputSubmit
        Dim ctrl As New HtmlInputSubmit()
        Me.btnCloseImgUpload = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton nd")
        ctrl.ID = "btnCloseImgUpload"
        ctrl.Value = "Back"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none; right: 3%; position: absolute;top: 46px; z-index:100000")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnRegistration() As HtmlInputSubmit
        Dim ctrl As New HtmlInputSubmit()
        Me.btnRegistration = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnRegistration"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
        ctrl.Value = "Save [Alt+S]"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton nd")
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "S")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 9%; margin-left: 80%;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnRegClose() As HtmlInputSubmit
        Dim ctrl As New HtmlInputSubmit()
        Me.btnRegClose = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnRegClose"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton nd")
        ctrl.Value = "Close [Alt+O]"
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "O")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 9%; margin-left: 1%;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtSex() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btSex = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btSex"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.Value = "button"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        parser.AddParsedSubObject(Me.__BuildControlsavebtn())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        parser.AddParsedSubObject(Me.__BuildControlchkpatexists())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "           "))
        parser.AddParsedSubObject(Me.__BuildControlhfmhcode())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           "))
        parser.AddParsedSubObject(Me.__BuildControlhfoucode())
        parser.AddParsedSubObject(New LiteralControl("        " & vbCrLf & "           "))
        parser.AddParsedSubObject(Me.__BuildControlhfopdcCode())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "             "))
        parser.AddParsedSubObject(Me.__BuildControlhfuserCode())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2171, 506, True))
        parser.AddParsedSubObject(Me.__BuildControldivPatientTitle())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2677, 745, True))
        parser.AddParsedSubObject(Me.__BuildControltxtPatientID())
        parser.AddParsedSubObject(New LiteralControl("                 " & vbCrLf & "                                " & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""white-space: nowrap; width: 10%;text-align:right"">" & vbCrLf & "                                "))
        parser.AddParsedSubObject(Me.__BuildControllblRegDate())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                 </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        parser.AddParsedSubObject(Me.__BuildControltxtRegDate())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                          " & vbCrLf & "                            <td style=""white-space: nowrap; width: 10%;text-align:right"">" & vbCrLf & "                              "))
        parser.AddParsedSubObject(Me.__BuildControllblCustomer())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                 </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        parser.AddParsedSubObject(Me.__BuildControltxtCustomer())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                      "))
        parser.AddParsedSubObject(Me.__BuildControlhidCustCode())
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                            </td>" & vbCrLf & vbCrLf & "                             <td style=""white-space: nowrap; width: 10%;text-align:right"">" & vbCrLf & "                              "))
        parser.AddParsedSubObject(Me.__BuildControlLabel1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                  </td>" & vbCrLf & "                            <td>" & vbCrLf & "                              "))
        parser.AddParsedSubObject(Me.__BuildControltxtregrenwldate())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3422, 366, True))
        parser.AddParsedSubObject(Me.__BuildControlcmbPatientType())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3788, 354, True))
        parser.AddParsedSubObject(Me.__BuildControlcmbPaymentType())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4142, 311, True))
        parser.AddParsedSubObject(Me.__BuildControlcmbfileType())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4453, 2066, True))
        parser.AddParsedSubObject(Me.__BuildControlcmbtitle())
        parser.AddParsedSubObject(New LiteralControl("                                                            " & vbCrLf & "                                                     " & vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControltxtFirstName())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6519, 732, True))
        parser.AddParsedSubObject(Me.__BuildControlcmbGender())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7251, 479, True))
        parser.AddParsedSubObject(Me.__BuildControltxtDOB())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            Age :" & vbCrLf & "                                                                        "))
        parser.AddParsedSubObject(Me.__BuildControltxtAgeYears())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        Years" & vbCrLf & "                                                             "))
        parser.AddParsedSubObject(Me.__BuildControltxtAgeMonths())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        Months" & vbCrLf & "                                                             "))
        parser.AddParsedSubObject(Me.__BuildControltxtAgeDays())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7730, 639, True))
        parser.AddParsedSubObject(Me.__BuildControltxtAdd1())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8369, 460, True))
        parser.AddParsedSubObject(Me.__BuildControltxtAdd3())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8829, 431, True))
        parser.AddParsedSubObject(Me.__BuildControltxtAdd4())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9260, 364, True))
        parser.AddParsedSubObject(Me.__BuildControltxtschemval())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
        parser.AddParsedSubObject(Me.__BuildControlhdnschemecode())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9624, 681, True))
        parser.AddParsedSubObject(Me.__BuildControltxtReligion())
        parser.AddParsedSubObject(New LiteralControl("                                                          " & vbCrLf & "                                                                 "))
        parser.AddParsedSubObject(Me.__BuildControlhidReligion())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10305, 401, True))
        parser.AddParsedSubObject(Me.__BuildControltxtCity())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidCity())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10706, 787, True))
        parser.AddParsedSubObject(Me.__BuildControltxtRelation())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidRelation())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11493, 397, True))
        parser.AddParsedSubObject(Me.__BuildControltxtrelname())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidrelname())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11890, 618, True))
        parser.AddParsedSubObject(Me.__BuildControltxtOccupation())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidOccupation())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12508, 405, True))
        parser.AddParsedSubObject(Me.__BuildControltxtOrganisation())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidOrganisation())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12913, 615, True))
        parser.AddParsedSubObject(Me.__BuildControltxtPincode())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidPincode())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13528, 398, True))
        parser.AddParsedSubObject(Me.__BuildControltxtPhone())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidPhone())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13926, 623, True))
        parser.AddParsedSubObject(Me.__BuildControltxtMaritalStatus())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidMaritalStatus())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14549, 399, True))
        parser.AddParsedSubObject(Me.__BuildControltxtRegion())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidRegion())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14948, 661, True))
        parser.AddParsedSubObject(Me.__BuildControltxtmobPhone())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlhidmobphone())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15609, 392, True))
        parser.AddParsedSubObject(Me.__BuildControlchkNAEmail())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16001, 349, True))
        parser.AddParsedSubObject(Me.__BuildControltxtEmail())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16350, 563, True))
        parser.AddParsedSubObject(Me.__BuildControlRegularExpressionValidator1())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16913, 1393, True))
        parser.AddParsedSubObject(Me.__BuildControlimgPhoto())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18306, 788, True))
        parser.AddParsedSubObject(Me.__BuildControltxtoffAdd1())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19094, 448, True))
        parser.AddParsedSubObject(Me.__BuildControltxtoffAdd3())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19542, 419, True))
        parser.AddParsedSubObject(Me.__BuildControltxtoffAdd4())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19961, 613, True))
        parser.AddParsedSubObject(Me.__BuildControlText1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlHidden1())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20574, 525, True))
        parser.AddParsedSubObject(Me.__BuildControlText2())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        parser.AddParsedSubObject(Me.__BuildControlHidden2())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21099, 777, True))
        parser.AddParsedSubObject(Me.__BuildControlRptRegistration())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21876, 1487, True))
        parser.AddParsedSubObject(Me.__BuildControlbtnCloseImgUpload())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23363, 345, True))
        parser.AddParsedSubObject(Me.__BuildControlbtnRegistration())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        parser.AddParsedSubObject(Me.__BuildControlbtnRegClose())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  "))
        parser.AddParsedSubObject(Me.__BuildControlbtSex())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                      " & vbCrLf & "            </div>" & vbCrLf & vbCrLf & "              "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel2() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        Me.UpdatePanel2 = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
        ctrl.ID = "UpdatePanel2"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlForm1() As HtmlForm
        Dim form As New HtmlForm()
        Me.Form1 = form
        form.ID = "Form1"
        CType(form, IAttributeAccessor).SetAttribute("style", "height: 100%; width: 100%")
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "       "))
        parser.AddParsedSubObject(Me.__BuildControldivLoadMessage())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
        parser.AddParsedSubObject(Me.__BuildControlUpdatePanel2())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return form
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As op_oldregistration_aspx)
        Me.InitializeCulture()
        Dim form As HtmlForm = Me.__BuildControlForm1()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(form)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 23708, 2407, False)
        __w.Write(Me.chkpatexists.ClientID)
        __w.Write("').trigger(""click"");" & vbCrLf & "            });" & vbCrLf & vbCrLf & vbCrLf & "            $(""body"").on('keydown', '#txtPatientID', '', function (event) {" & vbCrLf & "                if (event.keyCode == 13) {" & vbCrLf & "                    $('#")
        __w.Write(Me.chkpatexists.ClientID)
        Me.WriteUTF8ResourceString(__w, 26115, 2717, True)
        __w.Write(Me.savebtn.ClientID)
        Me.WriteUTF8ResourceString(__w, 28832, 36124, True)
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf & vbCrLf & vbCrLf & "  ")
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(op_oldregistration_aspx.__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(op_oldregistration_aspx.__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 598854404
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
