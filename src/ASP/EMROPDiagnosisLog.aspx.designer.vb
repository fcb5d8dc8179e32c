Option Explicit On

Namespace ASP
Public Class emr_emropdiagnosislog_aspx
    Inherits Global.EMR_EMROPDiagnosisLog

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/EMR/EMROPDiagnosisLog.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/EMR/EMROPDiagnosisLog.aspx"
            dependencies(1) = "~/EMR/EMROPDiagnosisLog.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim __ctrl As ScriptManager = New ScriptManager()
        Me.ScriptManager1 = __ctrl
        __ctrl.ID = "ScriptManager1"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top:28px"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim __ctrl As UpdateProgress = New UpdateProgress()
        Me.divLoadMessage = __ctrl
        __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        __ctrl.ID = "divLoadMessage"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblFortxtPatientID() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.lblFortxtPatientID = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("for", "txtPatientID")
        __ctrl.ID = "lblFortxtPatientID"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                Patient ID" & vbCrLf & "                            "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientID() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        Me.txtPatientID = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Name = "txtPatientID"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtPatientID"
        __ctrl.MaxLength = 10
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 58%")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblFortxtPatientName() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.lblFortxtPatientName = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("for", "txtPatientName")
        __ctrl.ID = "lblFortxtPatientName"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                Patient Name" & vbCrLf & "                            "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientName() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        Me.txtPatientName = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.Name = "txtPatientName"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtPatientName"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:70%;")
        __ctrl.MaxLength = 60
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDateFrom() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        Me.txtDateFrom = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.Name = "txtDateFrom"
        __ctrl.ID = "txtDateFrom"
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:68px;margin-left:2px;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDateTo() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        Me.txtDateTo = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.Name = "txtDateTo"
        __ctrl.ID = "txtDateTo"
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:68px;margin-left:2px;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnSearch() As HtmlInputSubmit
        Dim __ctrl As HtmlInputSubmit = New HtmlInputSubmit()
        Me.btnSearch = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
        __ctrl.ID = "btnSearch"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-size: 12px; margin-bottom: 10px;")
        __ctrl.Value = "Search [Alt+R]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "r")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnClear() As HtmlInputButton
        Dim __ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnClear = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.ID = "btnClear"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 85px; margin-left: 5px; font-size: 12px;")
        __ctrl.Value = "Clear [Alt+C]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "c")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblpatNo() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.lblpatNo = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "lblpatNo"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold; ")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Patient ID:" & vbCrLf & "                    "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPatNo() As Label
        Dim __ctrl As Label = New Label()
        Me.txtPatNo = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtPatNo"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border-style: none;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblPatName() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.lblPatName = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "lblPatName"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Patient Name:" & vbCrLf & "                    "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtPatName() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.txtPatName = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtPatName"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border-style: none;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblSex() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.lblSex = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "lblSex"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold; ")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                      Gender:" & vbCrLf & "                    "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtSex() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.txtSex = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtSex"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border-style: none;color:white")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblAge() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.lblAge = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "lblAge"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Age:" & vbCrLf & "                    "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAge() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.txtAge = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtAge"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border-style: none;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDoCode() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.txtDoCode = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtDoCode"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border-style: none;display:none;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnMtbslno() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hdnMtbslno = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnMtbslno"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 955, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                <tr class=""ClassPIdImmuno"">" & vbCrLf & "                                    <td style=""width: 2%;text-align:center"">" & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        " & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 10%; text-align: left"">" & vbCrLf & "                                      " & vbCrLf & "                                           ")
        __ctrl.SetStaticString(2, vbCrLf & "                                             ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control6
        Return __ctrl
    End Function

    Public Sub __DataBind__control6(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(Container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PT_NO"), System.Globalization.CultureInfo.CurrentCulture)))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnPatNo"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control7
        Return __ctrl
    End Function

    Public Sub __DataBinding__control7(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("PT_NO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                           " & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 20%; text-align: left"">" & vbCrLf & "                                       " & vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                             ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control8
        Return __ctrl
    End Function

    Public Sub __DataBind__control8(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("PTC_PTNAME"), System.Globalization.CultureInfo.CurrentCulture)))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnPatName"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control9
        Return __ctrl
    End Function

    Public Sub __DataBinding__control9(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("PTC_PTNAME"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;width: 6%;"">" & vbCrLf & "                                       " & vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                             ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control10
        Return __ctrl
    End Function

    Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("ICD_CODE"), System.Globalization.CultureInfo.CurrentCulture)))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnICDCode"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control11
        Return __ctrl
    End Function

    Public Sub __DataBinding__control11(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("ICD_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                         " & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;width: 20%;"">" & vbCrLf & "                                       " & vbCrLf & "                                         ")
        __ctrl.SetStaticString(1, vbCrLf & "                                           ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control12
        Return __ctrl
    End Function

    Public Sub __DataBind__control12(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("ICC_DESC"), System.Globalization.CultureInfo.CurrentCulture)))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnICCDesc"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control13
        Return __ctrl
    End Function

    Public Sub __DataBinding__control13(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("ICC_DESC"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & vbCrLf & "                                       <td style=""text-align: left;width: 10%;"">" & vbCrLf & "                                         " & vbCrLf & "                                         ")
        __ctrl.SetStaticString(1, vbCrLf & "                                           ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control14
        Return __ctrl
    End Function

    Public Sub __DataBind__control14(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(IIf(Container.DataItem("PRIMARY") = "1", "Principal", "Secondary"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnPrimary"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control15
        Return __ctrl
    End Function

    Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("PRIMARY"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, "           " & vbCrLf & "                                    </td>" & vbCrLf & vbCrLf & "                                    <td style=""text-align: left;width: 5%;"">             " & vbCrLf & "                                        " & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                           ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control16
        Return __ctrl
    End Function

    Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(IIf(Container.DataItem("ODN_REPORT") = "1", "Provisional", "Final"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnODNReport"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control17
        Return __ctrl
    End Function

    Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("ODN_REPORT"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 11%;"">" & vbCrLf & "                                        " & vbCrLf & "                                          ")
        __ctrl.SetStaticString(1, vbCrLf & "                                             ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control18
        Return __ctrl
    End Function

    Public Sub __DataBind__control18(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(IIf(Container.DataItem("EDT_DATE") = "01/01/8000 23:59:59", "", Format(Container.DataItem("EDT_DATE"), "dd/MM/yyyy hh:mm:ss tt")), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnEnterDate"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control19
        Return __ctrl
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("EDT_DATE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                             " & vbCrLf & "                                    </td>    " & vbCrLf & "                                    " & vbCrLf & "                                        <td style=""width: 11%;"">" & vbCrLf & "                                      " & vbCrLf & "                                         ")
        __ctrl.SetStaticString(1, vbCrLf & "                                             ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control20
        Return __ctrl
    End Function

    Public Sub __DataBind__control20(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(IIf(Container.DataItem("ENT_DATE") = "01/01/8000 23:59:59", "", Format(Container.DataItem("ENT_DATE"), "dd/MM/yyyy hh:mm:ss tt")), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnEditDate"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control21
        Return __ctrl
    End Function

    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("ENT_DATE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                             " & vbCrLf & "                                    </td>   " & vbCrLf & "                                    " & vbCrLf & "                                        <td style=""width: 5%;"">" & vbCrLf & "                                       " & vbCrLf & "                                          ")
        __ctrl.SetStaticString(1, vbCrLf & "                                           ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control22
        Return __ctrl
    End Function

    Public Sub __DataBind__control22(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("USC_NAME"), System.Globalization.CultureInfo.CurrentCulture)))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnUser"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control23
        Return __ctrl
    End Function

    Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("USC_NAME"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control5(ByVal __ctrl As Control)
        Dim rowStart As DataBoundLiteralControl = __BuildControl__control6()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(rowStart)
        Dim patNoHidden As HtmlInputHidden = __BuildControl__control7()
        __parser.AddParsedSubObject(patNoHidden)
        Dim patNameText As DataBoundLiteralControl = __BuildControl__control8()
        __parser.AddParsedSubObject(patNameText)
        Dim patNameHidden As HtmlInputHidden = __BuildControl__control9()
        __parser.AddParsedSubObject(patNameHidden)
        Dim icdCodeText As DataBoundLiteralControl = __BuildControl__control10()
        __parser.AddParsedSubObject(icdCodeText)
        Dim icdCodeHidden As HtmlInputHidden = __BuildControl__control11()
        __parser.AddParsedSubObject(icdCodeHidden)
        Dim iccDescText As DataBoundLiteralControl = __BuildControl__control12()
        __parser.AddParsedSubObject(iccDescText)
        Dim iccDescHidden As HtmlInputHidden = __BuildControl__control13()
        __parser.AddParsedSubObject(iccDescHidden)
        Dim primaryText As DataBoundLiteralControl = __BuildControl__control14()
        __parser.AddParsedSubObject(primaryText)
        Dim primaryHidden As HtmlInputHidden = __BuildControl__control15()
        __parser.AddParsedSubObject(primaryHidden)
        Dim reportText As DataBoundLiteralControl = __BuildControl__control16()
        __parser.AddParsedSubObject(reportText)
        Dim reportHidden As HtmlInputHidden = __BuildControl__control17()
        __parser.AddParsedSubObject(reportHidden)
        Dim editDateText As DataBoundLiteralControl = __BuildControl__control18()
        __parser.AddParsedSubObject(editDateText)
        Dim editDateHidden As HtmlInputHidden = __BuildControl__control19()
        __parser.AddParsedSubObject(editDateHidden)
        Dim enterDateText As DataBoundLiteralControl = __BuildControl__control20()
        __parser.AddParsedSubObject(enterDateText)
        Dim enterDateHidden As HtmlInputHidden = __BuildControl__control21()
        __parser.AddParsedSubObject(enterDateHidden)
        Dim userText As DataBoundLiteralControl = __BuildControl__control22()
        __parser.AddParsedSubObject(userText)
        Dim userHidden As HtmlInputHidden = __BuildControl__control23()
        __parser.AddParsedSubObject(userHidden)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                             " & vbCrLf & "                                    </td>                                 " & vbCrLf & vbCrLf & "                                </tr>" & vbCrLf & vbCrLf & "                            "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            " & vbCrLf & "                                </tbody> </table>" & vbCrLf & "                            "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRptrOPDiagLog() As Repeater
        Dim __ctrl As Repeater = New Repeater()
        Me.RptrOPDiagLog = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control4))
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control5))
        __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control24))
        __ctrl.ID = "RptrOPDiagLog"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDivOPDiagLogMsg() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.DivOPDiagLogMsg = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "DivOPDiagLogMsg"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(955, 373, True))
        __parser.AddParsedSubObject(__BuildControllblFortxtPatientID())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        __parser.AddParsedSubObject(__BuildControltxtPatientID())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td colspan=""2"" nowrap=""nowrap"" class=""style1"" width=""30%"">" & vbCrLf & "                             "))
        __parser.AddParsedSubObject(__BuildControllblFortxtPatientName())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        __parser.AddParsedSubObject(__BuildControltxtPatientName())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & vbCrLf & vbCrLf & "                        <td nowrap=""nowrap"" class=""style2"" style=""width:10%"">From"))
        __parser.AddParsedSubObject(__BuildControltxtDateFrom())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td nowrap=""nowrap"" style=""width:10%"">To"))
        __parser.AddParsedSubObject(__BuildControltxtDateTo())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & vbCrLf & "                        <td rowspan=""3"" style=""padding-top: 15px;"">" & vbCrLf & "                            "))
        __parser.AddParsedSubObject(__BuildControlbtnSearch())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        __parser.AddParsedSubObject(__BuildControlbtnClear())
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1328, 297, True))
        __parser.AddParsedSubObject(__BuildControllblpatNo())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "                        "))
        __parser.AddParsedSubObject(__BuildControltxtPatNo())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 </td>" & vbCrLf & "                      <td style=""width:30%"">" & vbCrLf & "                    "))
        __parser.AddParsedSubObject(__BuildControllblPatName())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "                          "))
        __parser.AddParsedSubObject(__BuildControltxtPatName())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                " & vbCrLf & "                         </td>   " & vbCrLf & "                         <td style=""width:20%"">" & vbCrLf & "                         "))
        __parser.AddParsedSubObject(__BuildControllblSex())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "               " & vbCrLf & "                       "))
        __parser.AddParsedSubObject(__BuildControltxtSex())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       " & vbCrLf & "                       </td>" & vbCrLf & vbCrLf & "                       <td style=""width:20%"">" & vbCrLf & "                         "))
        __parser.AddParsedSubObject(__BuildControllblAge())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 " & vbCrLf & "                     "))
        __parser.AddParsedSubObject(__BuildControltxtAge())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     </td>" & vbCrLf & "                     <td style=""width:1%"">" & vbCrLf & "                      "))
        __parser.AddParsedSubObject(__BuildControltxtDoCode())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      </td>" & vbCrLf & "                      </tr>" & vbCrLf & "                      </table>" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "            <div>" & vbCrLf & vbCrLf & "             " & vbCrLf & "                   "))
        __parser.AddParsedSubObject(__BuildControlhdnMtbslno())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div id=""DivOPDiagLog"" style=""width: 100%;""  class=""LGBorder LGShadow"">" & vbCrLf & "                        "))
        __parser.AddParsedSubObject(__BuildControlRptrOPDiagLog())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         "))
        __parser.AddParsedSubObject(__BuildControlDivOPDiagLogMsg())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & vbCrLf & "               " & vbCrLf & "               " & vbCrLf & "          " & vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & "         "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As AsyncPostBackTrigger
        Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        __ctrl.ControlID = "btnSearch"
        __ctrl.EventName = "ServerClick"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As AsyncPostBackTrigger
        Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        __ctrl.ControlID = "btnClear"
        __ctrl.EventName = "ServerClick"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control25(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim searchTrigger As AsyncPostBackTrigger = __BuildControl__control26()
        __ctrl.Add(searchTrigger)
        Dim clearTrigger As AsyncPostBackTrigger = __BuildControl__control27()
        __ctrl.Add(clearTrigger)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim __ctrl As UpdatePanel = New UpdatePanel()
        Me.UpdatePanel1 = __ctrl
        __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
        __ctrl.ID = "UpdatePanel1"
        __BuildControl__control25(__ctrl.Triggers)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim __ctrl As HtmlForm = New HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "        "))
        __parser.AddParsedSubObject(__BuildControlScriptManager1())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "          "))
        __parser.AddParsedSubObject(__BuildControldivLoadMessage())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           "))
        __parser.AddParsedSubObject(__BuildControlUpdatePanel1())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As emr_emropdiagnosislog_aspx)
        Me.InitializeCulture()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1625, 817, True))
        __parser.AddParsedSubObject(__BuildControlform1())
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 2118815323
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
