Option Explicit On

Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports DatamateFx40.Mediware.CAS.Domain
Imports DatamateFx40.Mediware.CAS.Core

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ns_intubationdetails_aspx
        Inherits Global.NS_IntubationDetails
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/NS/IntubationDetails.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/NS/IntubationDetails.aspx"
                dependencies(1) = "~/NS/IntubationDetails.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim __ctrl As HtmlTitle = New HtmlTitle()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("AVF Cannula Capture"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../css/EMRStyle.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../css/EMRPatientRecord.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../css/NSStyle.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../CSS/jquery.datetimepicker.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim __ctrl As HtmlHead = New HtmlHead("head")
            Dim titleCtrl As HtmlTitle = Me.__BuildControl__control3()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(titleCtrl)
            __parser.AddParsedSubObject(Me.__BuildControl__control4())
            __parser.AddParsedSubObject(Me.__BuildControl__control5())
            __parser.AddParsedSubObject(Me.__BuildControl__control6())
            __parser.AddParsedSubObject(Me.__BuildControl__control7())
            __parser.AddParsedSubObject(Me.__BuildControl__control8())
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control2))
            Return __ctrl
        End Function

        Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            parameterContainer.Controls(4).RenderControl(__w)
            parameterContainer.Controls(5).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 349, 4764, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Cmodule")))
            __w.Write("';" & vbCrLf & "                if (Cmodule == ""NS"") {" & vbCrLf & "                    minDt = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("AdmitDate")))
            __w.Write("';" & vbCrLf & "                }" & vbCrLf & "                else {" & vbCrLf & "                    var OPIP = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("OPIP")))
            __w.Write("';" & vbCrLf & "                    if (OPIP == ""IP"") {" & vbCrLf & "                        minDt = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("AdmitDate")))
            __w.Write("';" & vbCrLf & "                    }" & vbCrLf & "                    else {" & vbCrLf & "                        minDt = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("VisitDate")))
            Me.WriteUTF8ResourceString(__w, 5113, 7078, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Cmodule")))
            __w.Write("';" & vbCrLf & "            if (Cmodule == ""NS"") {" & vbCrLf & "                minDt = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("AdmitDate")))
            __w.Write("';" & vbCrLf & "            }" & vbCrLf & "            else {" & vbCrLf & "                var OPIP = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("OPIP")))
            __w.Write("';" & vbCrLf & "                if (OPIP == ""IP"") {" & vbCrLf & "                    minDt = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("AdmitDate")))
            __w.Write("';" & vbCrLf & "                }" & vbCrLf & "                else {" & vbCrLf & "                    minDt = '")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("VisitDate")))
            Me.WriteUTF8ResourceString(__w, 12191, 9292, True)
            __w.Write(MsgButton.ClientID)
            Me.WriteUTF8ResourceString(__w, 21483, 1287, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divNormalMessage"">" & vbCrLf & "                        Processing.. Please Wait..." & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim __ctrl As UpdateProgress = New UpdateProgress()
            divLoadMessage = __ctrl
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            __ctrl.ID = "divLoadMessage"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidMinStartDate() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidMinStartDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.Value = ""
            __ctrl.ID = "hidMinStartDate"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Patient_ID() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_Patient_ID = __ctrl
            __ctrl.ID = "Div_Patient_ID"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Patient_Name() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_Patient_Name = __ctrl
            __ctrl.ID = "Div_Patient_Name"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Doctor_Name() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_Doctor_Name = __ctrl
            __ctrl.ID = "Div_Doctor_Name"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_IP_Number() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_IP_Number = __ctrl
            __ctrl.ID = "Div_IP_Number"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Admission_Date() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_Admission_Date = __ctrl
            __ctrl.ID = "Div_Admission_Date"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Nursing_Station() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_Nursing_Station = __ctrl
            __ctrl.ID = "Div_Nursing_Station"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnNSCode() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            hdnNSCode = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.Value = ""
            __ctrl.ID = "hdnNSCode"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Room_Type() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_Room_Type = __ctrl
            __ctrl.ID = "Div_Room_Type"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Room() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_Room = __ctrl
            __ctrl.ID = "Div_Room"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Bed_Number() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_Bed_Number = __ctrl
            __ctrl.ID = "Div_Bed_Number"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivPatinfo() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            DivPatinfo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "DivPatinfo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; box-sizing: border-box; background-color: rgb(240,240,240); color: black; padding: 10px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22770, 261, True))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_Patient_ID())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Patient Name" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_Patient_Name())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & vbCrLf & "                                <td>Doctor" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_Doctor_Name())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23031, 265, True))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_IP_Number())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Admission Date" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_Admission_Date())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                                <td>Nursing Station" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_Nursing_Station())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControlhdnNSCode())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23296, 341, True))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_Room_Type())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                                <td>Room" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_Room())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Bed" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_Bed_Number())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23637, 323, True))
            __parser.AddParsedSubObject(Me.__BuildControlDivPatinfo())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel1 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            __ctrl.ID = "UpdatePanel1"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHidPrevSlno() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            HidPrevSlno = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "HidPrevSlno"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHidSaved() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            HidSaved = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "HidSaved"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHidEdited() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            HidEdited = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "HidEdited"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHidRemoved() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            HidRemoved = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "HidRemoved"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Text = "--Select--"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = Me.__BuildControl__control13()
            __ctrl.Add(item)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDDLIntubationDevice() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            DDLIntubationDevice = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "DDLIntubationDevice"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 60%; box-sizing: border-box")
            __ctrl.TabIndex = CShort(1)
            __ctrl.CssClass = "input_allocate Mandatory"
            Me.__BuildControl__control12(__ctrl.Items)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldiv_IntubMast() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            div_IntubMast = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "div_IntubMast"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border: none; width: 100%; box-sizing: border-box")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControlDDLIntubationDevice())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtInsertedBy() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtInsertedBy = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtInsertedBy"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            __ctrl.MaxLength = 100
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "2")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%; box-sizing: border-box")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHidDocCode() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            HidDocCode = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "HidDocCode"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTxtVisitDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            TxtVisitDate = __ctrl
            __ctrl.ID = "TxtVisitDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 60% !important; box-sizing: border-box")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldiv_ReqDate() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            div_ReqDate = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "div_ReqDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border: none; box-sizing: border-box; width: 100%")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControlTxtVisitDate())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtremarks() As HtmlTextArea
            Dim __ctrl As HtmlTextArea = New HtmlTextArea()
            txtremarks = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtremarks"
            __ctrl.Cols = 20
            __ctrl.Rows = 3
            CType(__ctrl, IAttributeAccessor).SetAttribute("maxlength", "3000")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 75%; box-sizing: border-box; resize: none;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "4")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxt_EndTime() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txt_EndTime = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txt_EndTime"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "5")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 60% !important; box-sizing: border-box")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblstatus() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            lblstatus = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "lblstatus"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute; color: Blue; right: 0px; margin-right: 2%;")
            __ctrl.Visible = False
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblref() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            lblref = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "lblref"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute; color: Blue; right: 0px; margin-right: 2%; margin-top: 30px")
            __ctrl.Visible = False
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23960, 1692, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""text-align:center"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control16
            Return __ctrl
        End Function

        Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("RowSlno"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidSlno"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control17
            Return __ctrl
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("RowSlno"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidITCSLNO"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control18
            Return __ctrl
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("ITC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control19
            Return __ctrl
        End Function

        Public Sub __DataBind__control19(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("IBC_DESC"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidIntubDeviceCode"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control20
            Return __ctrl
        End Function

        Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("IBCODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidIntubDevice"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control21
            Return __ctrl
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("IBC_DESC"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control22
            Return __ctrl
        End Function

        Public Sub __DataBind__control22(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("INSERTEDDATE"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hdnInsertedDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control23
            Return __ctrl
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("INSERTEDDATE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control24
            Return __ctrl
        End Function

        Public Sub __DataBind__control24(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("ITC_INSERTEDBY"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidInsertedBy"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control25
            Return __ctrl
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("ITC_INSERTEDBY"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control26
            Return __ctrl
        End Function

        Public Sub __DataBind__control26(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(IIf(Container.DataItem("REMOVEDDATE").ToString() = "01/01/0001 12:00 AM", "", Container.DataItem("REMOVEDDATE")), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidRemovedDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control27
            Return __ctrl
        End Function

        Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(IIf(Container.DataItem("REMOVEDDATE").ToString() = "01/01/0001 12:00 AM", "", Container.DataItem("REMOVEDDATE")), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control28
            Return __ctrl
        End Function

        Public Sub __DataBind__control28(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("ITC_REMARKS"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidRemarks"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control29
            Return __ctrl
        End Function

        Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("ITC_REMARKS"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As ImageButton
            Dim __ctrl As ImageButton = New ImageButton()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ImageUrl = "../Img/Edit.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px;margin-top:1px")
            __ctrl.CommandName = "ViewRow"
            __ctrl.CssClass = "NewButton"
            __ctrl.ID = "imgView"
            __ctrl.ToolTip = "Edit Item"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control30
            Return __ctrl
        End Function

        Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As ImageButton = CType(sender, ImageButton)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.CommandArgument = Convert.ToString(Container.DataItem("ITC_SLNO"), CultureInfo.CurrentCulture)
            target.Visible = CBool(IIf(Container.DataItem("ITC_CANCEL").ToString() = "N", True, False))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As ImageButton
            Dim __ctrl As ImageButton = New ImageButton()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Enabled = False
            __ctrl.CssClass = "NewButton"
            __ctrl.ImageUrl = "../Img/Rejected.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 2px")
            __ctrl.ID = "ImageButton2"
            __ctrl.ToolTip = "Cancelled"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control31
            Return __ctrl
        End Function

        Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As ImageButton = CType(sender, ImageButton)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Visible = CBool(IIf(Container.DataItem("ITC_CANCEL").ToString() = "N", False, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As ImageButton
            Dim __ctrl As ImageButton = New ImageButton()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ImageUrl = "../Img/Clear.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 2px;margin-top:1px")
            __ctrl.CommandName = "DeleteRow"
            __ctrl.CssClass = "NewButton"
            __ctrl.ID = "ImageButton1"
            __ctrl.ToolTip = "Cancel Item"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control32
            Return __ctrl
        End Function

        Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As ImageButton = CType(sender, ImageButton)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.CommandArgument = Convert.ToString(Container.DataItem("ITC_SLNO"), CultureInfo.CurrentCulture)
            target.Visible = CBool(IIf(Container.DataItem("ITC_CANCEL").ToString() = "N", True, False))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As Control)
            Dim rowStart As DataBoundLiteralControl = Me.__BuildControl__control16()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(rowStart)
            __parser.AddParsedSubObject(Me.__BuildControl__control17())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControl__control18())
            __parser.AddParsedSubObject(Me.__BuildControl__control19())
            __parser.AddParsedSubObject(Me.__BuildControl__control20())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControl__control21())
            __parser.AddParsedSubObject(Me.__BuildControl__control22())
            __parser.AddParsedSubObject(Me.__BuildControl__control23())
            __parser.AddParsedSubObject(Me.__BuildControl__control24())
            __parser.AddParsedSubObject(Me.__BuildControl__control25())
            __parser.AddParsedSubObject(Me.__BuildControl__control26())
            __parser.AddParsedSubObject(Me.__BuildControl__control27())
            __parser.AddParsedSubObject(Me.__BuildControl__control28())
            __parser.AddParsedSubObject(Me.__BuildControl__control29())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align:right;width:50px"">" & vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControl__control30())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControl__control31())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width:50px"">" & vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControl__control32())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblEmptyData"
            __ctrl.Text = "No Records Found"
            __ctrl.Visible = False
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               " & vbCrLf & "                                 </tbody>" & vbCrLf & "                                </table>" & vbCrLf & "                            "))
            __parser.AddParsedSubObject(Me.__BuildControl__control35())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRptItemDetails() As Repeater
            Dim __ctrl As Repeater = New Repeater()
            RptItemDetails = __ctrl
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control14))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control15))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control33))
            __ctrl.ID = "RptItemDetails"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_ListedHist() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div_ListedHist = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "Div_ListedHist"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder LGShadow")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "color: Black;width:100%;box-sizing:border-box; height: 250px;margin-top:5px;")
            __ctrl.Visible = False
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControlRptItemDetails())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnview() As Button
            Dim __ctrl As Button = New Button()
            btnview = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnview"
            __ctrl.Text = " View Previous "
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;")
            __ctrl.TabIndex = CShort(6)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtSave() As Button
            Dim __ctrl As Button = New Button()
            btSave = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btSave"
            __ctrl.Text = " Save[Alt + S]"
            __ctrl.AccessKey = "S"
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;")
            __ctrl.TabIndex = CShort(4)
            __ctrl.UseSubmitBehavior = False
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancel() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            btnCancel = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnCancel"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDteTrigger() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            DteTrigger = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "DteTrigger"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlMsgButton() As Button
            Dim __ctrl As Button = New Button()
            MsgButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "MsgButton"
            __ctrl.Text = ""
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; top: 0px; left: 0px; display: none")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "ToolDiv")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "position: fixed; left: 0px; border: 1px solid #DDD9D9; box-sizing: border-box; text-align: right; bottom: 0px; background-color: #f1f1f1; width: 100%; height: 45px; padding: 12px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControlbtnview())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControlbtSave())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <input name=""CloseButton"" type=""button"" accesskey=""O"" class=""NewButton"" id=""CloseButton"" value=""Close[Alt + O] """ & vbCrLf & "                            style=""width: 100px;"" tabindex=""5"">" & vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControlbtnCancel())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControlDteTrigger())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            __parser.AddParsedSubObject(Me.__BuildControlMsgButton())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            __parser.AddParsedSubObject(Me.__BuildControlHidPrevSlno())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            __parser.AddParsedSubObject(Me.__BuildControlHidSaved())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            __parser.AddParsedSubObject(Me.__BuildControlHidEdited())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            __parser.AddParsedSubObject(Me.__BuildControlHidRemoved())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25652, 479, True))
            __parser.AddParsedSubObject(Me.__BuildControldiv_IntubMast())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Inserted By" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControltxtInsertedBy())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControlHidDocCode())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26131, 275, True))
            __parser.AddParsedSubObject(Me.__BuildControldiv_ReqDate())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>Remarks" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            __parser.AddParsedSubObject(Me.__BuildControltxtremarks())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26406, 273, True))
            __parser.AddParsedSubObject(Me.__BuildControltxt_EndTime())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td colspan=""2"">" & vbCrLf & "                                    <b>" & vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControllblstatus())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </b>" & vbCrLf & "                                    <b>" & vbCrLf & "                                        "))
            __parser.AddParsedSubObject(Me.__BuildControllblref())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </b>" & vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & vbCrLf & "                        " & vbCrLf & "                    </div>" & vbCrLf & vbCrLf & "                  " & vbCrLf & "                    "))
            __parser.AddParsedSubObject(Me.__BuildControlDiv_ListedHist())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "                    " & vbCrLf & "                    "))
            __parser.AddParsedSubObject(Me.__BuildControl__control34())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel2 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control11))
            __ctrl.ID = "UpdatePanel2"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            form1 = __ctrl
            __ctrl.ID = "form1"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26679, 319, True))
            __parser.AddParsedSubObject(Me.__BuildControldivLoadMessage())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "            </div>" & vbCrLf & "            "))
            __parser.AddParsedSubObject(Me.__BuildControlhidMinStartDate())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            __parser.AddParsedSubObject(Me.__BuildControlUpdatePanel1())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "            "))
            __parser.AddParsedSubObject(Me.__BuildControlUpdatePanel2())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        <!--SummaryDiv""-->" & vbCrLf & "    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As ns_intubationdetails_aspx)
            Me.InitializeCulture()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            __parser.AddParsedSubObject(Me.__BuildControl__control2())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            __parser.AddParsedSubObject(Me.__BuildControlform1())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -959964005
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
