Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class emr_obbookingdetails_aspx
        Inherits Global.EMR_OBBookingDetails
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/EMR/OBBookingDetails.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/EMR/OBBookingDetails.aspx"
                dependencies(1) = "~/EMR/OBBookingDetails.aspx.vb"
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
        Private Function __BuildControl__control3() As HtmlMeta
            Dim metaControl As New HtmlMeta()
            DirectCast(metaControl, IAttributeAccessor).SetAttribute("http-equiv", "Content-Type")
            metaControl.Content = "text/html; charset=utf-8"
            Return metaControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlTitle
            Dim titleControl As New HtmlTitle()
            Dim parser As IParserAccessor = titleControl
            parser.AddParsedSubObject(New LiteralControl("OB Booking Details"))
            Return titleControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim linkControl As New HtmlLink()
            linkControl.Href = "../css/EMRStyle.css"
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return linkControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim linkControl As New HtmlLink()
            linkControl.Href = "../css/EMRPatientRecord.css"
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return linkControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim linkControl As New HtmlLink()
            linkControl.Href = "../CSS/NSStyle.css"
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return linkControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim linkControl As New HtmlLink()
            linkControl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return linkControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlLink
            Dim linkControl As New HtmlLink()
            linkControl.Href = "../css/EMRPatientRecord.css"
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(linkControl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return linkControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim headControl As New HtmlHead("head")
            Dim parser As IParserAccessor = headControl
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.__BuildControl__control9())
            headControl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control2))
            Return headControl
        End Function

        Private Sub __Render__control2(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(writer)
            parameterContainer.Controls(1).RenderControl(writer)
            parameterContainer.Controls(2).RenderControl(writer)
            parameterContainer.Controls(3).RenderControl(writer)
            parameterContainer.Controls(4).RenderControl(writer)
            parameterContainer.Controls(5).RenderControl(writer)
            parameterContainer.Controls(6).RenderControl(writer)
            Me.WriteUTF8ResourceString(writer, 0, 2568, True)
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("DoCode")))
            Me.WriteUTF8ResourceString(writer, 2568, 4820, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim manager As New ScriptManager()
            ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            Return manager
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                    Working...Please Wait..." & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim progress As New UpdateProgress()
            updateProgress1 = progress
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10))
            progress.ID = "updateProgress1"
            Return progress
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMsg() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblMsg = labelControl
            labelControl.TemplateControl = Me
            labelControl.ID = "lblMsg"
            DirectCast(labelControl, IAttributeAccessor).SetAttribute("style", "font-weight: bold; color:#c74a24; font-size: 18px;")
            Dim parser As IParserAccessor = labelControl
            parser.AddParsedSubObject(New LiteralControl("Room booking cancelled due to patient health problem"))
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblHBloodGroup() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblHBloodGroup = labelControl
            labelControl.ID = "lblHBloodGroup"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblWBloodGroup() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblWBloodGroup = labelControl
            labelControl.ID = "lblWBloodGroup"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblHRHStatus() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblHRHStatus = labelControl
            labelControl.ID = "lblHRHStatus"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblWRHStatus() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblWRHStatus = labelControl
            labelControl.ID = "lblWRHStatus"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblHAge() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblHAge = labelControl
            labelControl.ID = "lblHAge"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblWAge() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblWAge = labelControl
            labelControl.ID = "lblWAge"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblReligion() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblReligion = labelControl
            labelControl.ID = "lblReligion"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblHusEducation() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblHusEducation = labelControl
            labelControl.ID = "lblHusEducation"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblWifeeducation() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblWifeeducation = labelControl
            labelControl.ID = "lblWifeeducation"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblHOccupation() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblHOccupation = labelControl
            labelControl.ID = "lblHOccupation"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblWOccupation() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblWOccupation = labelControl
            labelControl.ID = "lblWOccupation"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMobNo() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblMobNo = labelControl
            labelControl.ID = "lblMobNo"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllbltelNo() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lbltelNo = labelControl
            labelControl.ID = "lbltelNo"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblBookeddate() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblBookeddate = labelControl
            labelControl.ID = "lblBookeddate"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblReferedto() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lblReferedto = labelControl
            labelControl.ID = "lblReferedto"
            Return labelControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivPatDetail() As HtmlGenericControl
            Dim divControl As New HtmlGenericControl("div")
            divPatDetail = divControl
            divControl.TemplateControl = Me
            DirectCast(divControl, IAttributeAccessor).SetAttribute("style", "width: 50%; float: left;")
            divControl.ID = "divPatDetail"
            divControl.Visible = False
            Dim parser As IParserAccessor = divControl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7388, 700, True))
            parser.AddParsedSubObject(Me.__BuildControllblHBloodGroup())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""td1 PR20"">Wife" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
            parser.AddParsedSubObject(Me.__BuildControllblWBloodGroup())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8088, 318, True))
            parser.AddParsedSubObject(Me.__BuildControllblHRHStatus())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""td1 PR20"">Wife" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
            parser.AddParsedSubObject(Me.__BuildControllblWRHStatus())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8406, 324, True))
            parser.AddParsedSubObject(Me.__BuildControllblHAge())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""td1 PR20"">Wife" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
            parser.AddParsedSubObject(Me.__BuildControllblWAge())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8730, 667, True))
            parser.AddParsedSubObject(Me.__BuildControllblReligion())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9397, 326, True))
            parser.AddParsedSubObject(Me.__BuildControllblHusEducation())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9723, 324, True))
            parser.AddParsedSubObject(Me.__BuildControllblWifeeducation())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10047, 321, True))
            parser.AddParsedSubObject(Me.__BuildControllblHOccupation())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10368, 321, True))
            parser.AddParsedSubObject(Me.__BuildControllblWOccupation())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10689, 314, True))
            parser.AddParsedSubObject(Me.__BuildControllblMobNo())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11003, 314, True))
            parser.AddParsedSubObject(Me.__BuildControllbltelNo())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11317, 319, True))
            parser.AddParsedSubObject(Me.__BuildControllblBookeddate())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11636, 320, True))
            parser.AddParsedSubObject(Me.__BuildControllblReferedto())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                </table>" & vbCrLf & "            "))
            Return divControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivconfirmation() As HtmlGenericControl
            Dim divControl As New HtmlGenericControl("div")
            divconfirmation = divControl
            divControl.ID = "divconfirmation"
            DirectCast(divControl, IAttributeAccessor).SetAttribute("title", "Confirmation")
            DirectCast(divControl, IAttributeAccessor).SetAttribute("style", "width: 20%; text-align: center; padding-top: 3%; padding-bottom: 2%; font-size: 12px; font-weight: bold; display: none;")
            Dim parser As IParserAccessor = divControl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return divControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidSaveFlag() As HtmlInputHidden
            Dim hiddenInput As New HtmlInputHidden()
            hidSaveFlag = hiddenInput
            DirectCast(hiddenInput, IAttributeAccessor).SetAttribute("type", "hidden")
            hiddenInput.ID = "hidSaveFlag"
            hiddenInput.Value = "N"
            Return hiddenInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidOBCSlno() As HtmlInputHidden
            Dim hiddenInput As New HtmlInputHidden()
            hidOBCSlno = hiddenInput
            DirectCast(hiddenInput, IAttributeAccessor).SetAttribute("type", "hidden")
            hiddenInput.ID = "hidOBCSlno"
            Return hiddenInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtReqdate() As HtmlInputText
            Dim textInput As New HtmlInputText()
            txtReqdate = textInput
            DirectCast(textInput, IAttributeAccessor).SetAttribute("type", "text")
            textInput.ID = "txtReqdate"
            DirectCast(textInput, IAttributeAccessor).SetAttribute("class", "datepick")
            DirectCast(textInput, IAttributeAccessor).SetAttribute("readonly", "")
            Return textInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidDocCode() As HtmlInputHidden
            Dim hiddenInput As New HtmlInputHidden()
            hidDocCode = hiddenInput
            DirectCast(hiddenInput, IAttributeAccessor).SetAttribute("type", "hidden")
            hiddenInput.ID = "hidDocCode"
            Return hiddenInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDoctor() As HtmlInputText
            Dim textInput As New HtmlInputText()
            txtDoctor = textInput
            DirectCast(textInput, IAttributeAccessor).SetAttribute("type", "text")
            textInput.ID = "txtDoctor"
            Return textInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSendRequest() As HtmlInputButton
            Dim buttonInput As New HtmlInputButton()
            btnSendRequest = buttonInput
            DirectCast(buttonInput, IAttributeAccessor).SetAttribute("type", "button")
            buttonInput.ID = "btnSendRequest"
            buttonInput.Value = "Send request"
            DirectCast(buttonInput, IAttributeAccessor).SetAttribute("class", "NewButton")
            Return buttonInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidVRQSlno() As HtmlInputHidden
            Dim hiddenInput As New HtmlInputHidden()
            hidVRQSlno = hiddenInput
            DirectCast(hiddenInput, IAttributeAccessor).SetAttribute("type", "hidden")
            hiddenInput.ID = "hidVRQSlno"
            Return hiddenInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivRequest() As HtmlGenericControl
            Dim divControl As New HtmlGenericControl("div")
            divRequest = divControl
            divControl.TemplateControl = Me
            divControl.ID = "divRequest"
            DirectCast(divControl, IAttributeAccessor).SetAttribute("style", "width: 30%; vertical-align: top;")
            Dim parser As IParserAccessor = divControl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              " & vbCrLf & "                        "))
            parser.AddParsedSubObject(Me.__BuildControldivconfirmation())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            parser.AddParsedSubObject(Me.__BuildControlhidSaveFlag())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                          "))
            parser.AddParsedSubObject(Me.__BuildControlhidOBCSlno())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11956, 781, True))
            parser.AddParsedSubObject(Me.__BuildControltxtReqdate())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            parser.AddParsedSubObject(Me.__BuildControlhidDocCode())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12737, 378, True))
            parser.AddParsedSubObject(Me.__BuildControltxtDoctor())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13115, 307, True))
            parser.AddParsedSubObject(Me.__BuildControlbtnSendRequest())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13422, 338, True))
            parser.AddParsedSubObject(Me.__BuildControlhidVRQSlno())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                  " & vbCrLf & vbCrLf & vbCrLf & "            "))
            Return divControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCancelReason() As HtmlTextArea
            Dim textArea As New HtmlTextArea()
            txtCancelReason = textArea
            textArea.ID = "txtCancelReason"
            DirectCast(textArea, IAttributeAccessor).SetAttribute("style", "width: 96%;")
            DirectCast(textArea, IAttributeAccessor).SetAttribute("maxlength", "100")
            Return textArea
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtncancelRequest() As HtmlInputButton
            Dim buttonInput As New HtmlInputButton()
            btncancelRequest = buttonInput
            DirectCast(buttonInput, IAttributeAccessor).SetAttribute("type", "button")
            buttonInput.ID = "btncancelRequest"
            buttonInput.Value = "Save"
            DirectCast(buttonInput, IAttributeAccessor).SetAttribute("class", "NewButton")
            DirectCast(buttonInput, IAttributeAccessor).SetAttribute("style", "width: 100px;")
            Return buttonInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivCancel() As HtmlGenericControl
            Dim divControl As New HtmlGenericControl("div")
            divCancel = divControl
            divControl.TemplateControl = Me
            divControl.ID = "divCancel"
            divControl.Visible = False
            DirectCast(divControl, IAttributeAccessor).SetAttribute("style", "width: 30%; float: left; vertical-align: top;")
            Dim parser As IParserAccessor = divControl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13760, 678, True))
            parser.AddParsedSubObject(Me.__BuildControltxtCancelReason())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14438, 271, True))
            parser.AddParsedSubObject(Me.__BuildControlbtncancelRequest())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14709, 270, True))
            Return divControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14979, 556, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                    <tr >" & vbCrLf & "                                        <td style=""font-size: 14px;"">")
            literal.SetStaticString(1, "</td>" & vbCrLf & "                                        <td style=""font-size: 14px;"">")
            literal.SetStaticString(2, "</td>" & vbCrLf & "                                    </tr>" & vbCrLf & vbCrLf & vbCrLf & "                                ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control15
            Return literal
        End Function

        Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(If(Not IsDBNull(Container.DataItem("VRD_VISITDATE")), CDate(Container.DataItem("VRD_VISITDATE")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), ""), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(IIf(Container.DataItem("RegCancel") = "Y", "Room booking is cancelled", "Room booking request is cancelled"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal container As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control15()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(literal)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </table>" & vbCrLf & "                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptrcancelled() As Repeater
            Dim cancelledRepeater As New Repeater()
            rptrcancelled = cancelledRepeater
            cancelledRepeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control13))
            cancelledRepeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control14))
            cancelledRepeater.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control16))
            cancelledRepeater.ID = "rptrcancelled"
            Return cancelledRepeater
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivCancelled() As HtmlGenericControl
            Dim divControl As New HtmlGenericControl("div")
            divCancelled = divControl
            divControl.TemplateControl = Me
            divControl.ID = "divCancelled"
            divControl.Visible = False
            DirectCast(divControl, IAttributeAccessor).SetAttribute("style", "width: 40%;  vertical-align: top;")
            Dim parser As IParserAccessor = divControl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15535, 431, True))
            parser.AddParsedSubObject(Me.__BuildControlrptrcancelled())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                </table>" & vbCrLf & vbCrLf & "            "))
            Return divControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""TitleDisplay"">" & vbCrLf & "                OB Booking Details" & vbCrLf & "            </div>" & vbCrLf & "            " & vbCrLf & "            <div style=""text-align:center;"">" & vbCrLf & "                "))
            parser.AddParsedSubObject(Me.__BuildControllblMsg())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & vbCrLf & "            "))
            parser.AddParsedSubObject(Me.__BuildControldivPatDetail())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            parser.AddParsedSubObject(Me.__BuildControldivRequest())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            parser.AddParsedSubObject(Me.__BuildControldivCancel())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            parser.AddParsedSubObject(Me.__BuildControldivCancelled())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "          "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As UpdatePanel
            Dim panel As New UpdatePanel()
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control12))
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidLMPdate() As HtmlInputHidden
            Dim hiddenInput As New HtmlInputHidden()
            hidLMPdate = hiddenInput
            hiddenInput.TemplateControl = Me
            DirectCast(hiddenInput, IAttributeAccessor).SetAttribute("type", "hidden")
            hiddenInput.ID = "hidLMPdate"
            Return hiddenInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidEDD() As HtmlInputHidden
            Dim hiddenInput As New HtmlInputHidden()
            hidEDD = hiddenInput
            hiddenInput.TemplateControl = Me
            DirectCast(hiddenInput, IAttributeAccessor).SetAttribute("type", "hidden")
            hiddenInput.ID = "hidEDD"
            Return hiddenInput
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   " & vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlhidLMPdate())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlhidEDD())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As UpdatePanel
            Dim panel As New UpdatePanel()
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control18))
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPrevPregnancies() As HtmlForm
            Dim formControl As New HtmlForm()
            PrevPregnancies = formControl
            formControl.ID = "PrevPregnancies"
            Dim parser As IParserAccessor = formControl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlupdateProgress1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""divLoadStatus"" class=""divLoadStatus"" style=""display: none; top: 40px"">" & vbCrLf & "            Refreshing...." & vbCrLf & "        </div>" & vbCrLf & "        <div id=""SummaryDiv"" style=""width: 100%; padding: 3px !important;box-sizing:border-box;"">" & vbCrLf & "              "))
            parser.AddParsedSubObject(Me.__BuildControl__control11())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        <div id=""divFooterTools"" class=""LGBorder LGShadow"" style=""position: fixed; bottom: -4px; left: 0px; background-color: #f1f1f1; width: 100%; padding: 10px; text-align: right;"">" & vbCrLf & "            "))
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "        </div>" & vbCrLf & vbCrLf & vbCrLf & "    "))
            Return formControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal page As emr_obbookingdetails_aspx)
            page.EnableEventValidation = False
            Me.InitializeCulture()
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlPrevPregnancies())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf & vbCrLf & vbCrLf))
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
            Return 653282409
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
