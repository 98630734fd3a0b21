Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class lp_lplabbilling_aspx
        Inherits Global.LP_LPLabBilling
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean

        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/LP/LPLabBilling.aspx"
            If Not lp_lplabbilling_aspx.__initialized Then
                Dim dependencies(7) As String
                dependencies(0) = "~/LP/LPLabBilling.aspx"
                dependencies(1) = "~/LP/LabPortal.master"
                dependencies(2) = "~/LP/LabPortal.master.vb"
                dependencies(3) = "~/UIComponents/Alerts.ascx"
                dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
                dependencies(5) = "~/UIComponents/ToolBar.ascx"
                dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
                dependencies(7) = "~/LP/LPLabBilling.aspx.vb"
                lp_lplabbilling_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                lp_lplabbilling_aspx.__initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderContent1))
        End Sub

        Private Sub __RenderContent1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            __w.Write(vbCrLf & "    <script src=""../Script/jquery-1.10.2.js""></script>" & vbCrLf & vbCrLf &
                "    <script src=""../Script/PopupNotification.js""></script>" & vbCrLf & vbCrLf &
                "    <link href=""../css/home.css"" rel=""stylesheet"" />" & vbCrLf &
                "    <script type=""text/javascript"" src=""../Script/jquery-ui.js""></script>" & vbCrLf &
                "    <link href=""../css/home.css"" rel=""stylesheet"" />" & vbCrLf &
                "    <link href=""../css/jquery-ui.css"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf &
                "    <script type=""text/javascript"" src=""../Script/LPLabBilling.js""></script>" & vbCrLf & vbCrLf & vbCrLf &
                "    <style>" & vbCrLf &
                "        .topLabelDateDoc #DivTopLabel {" & vbCrLf &
                "            top: 10px !important;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .topLabelDateDoc .BillItemDesc {" & vbCrLf &
                "            width: 100% !important;" & vbCrLf &
                "        }" & vbCrLf &
                "    </style>" & vbCrLf & vbCrLf &
                "    <script type=""text/javascript"">" & vbCrLf & vbCrLf &
                "    </script>" & vbCrLf & vbCrLf)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf &
                "                Working...Please Wait..." & vbCrLf &
                "            </div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress2() As UpdateProgress
            Dim __ctrl As New UpdateProgress()
            Me.updateProgress2 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            __ctrl.ID = "updateProgress2"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidMode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidMode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidMode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidDecimal() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidDecimal = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidDecimal"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDivTopLabel() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.DivTopLabel = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "DivTopLabel"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "top: 66px; width: 39%; position: absolute; left: 0%;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <span id="""" class="""" style=""cursor: default; font-size: 17px; margin: 5px; font-weight: bold; color: dimgrey"">Lab Portal Billing</span>" & vbCrLf & "                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdptno() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdptno = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdptno"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientID() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtPatientID = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Name = "txtPatientID"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPatientID"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 115px; height: 16px; border-radius: 3px; border: 1px solid #898A8B;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidPatientID() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidPatientID = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPatientID"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtSearch() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.btSearch = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlsearchregbtn() As HtmlImage
            Dim __ctrl As New HtmlImage()
            Me.searchregbtn = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Alt = ""
            __ctrl.Src = "../img/search.png"
            __ctrl.ID = "searchregbtn"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton ")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; width: 14px; height: 14px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Patient Searching(Press F6)")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlpateditbtn() As HtmlImage
            Dim __ctrl As New HtmlImage()
            Me.pateditbtn = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Alt = ""
            __ctrl.Src = "~/img/patient.png"
            __ctrl.ID = "pateditbtn"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton ")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; width: 14px; height: 14px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "New Registration(press F8)")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPrslno() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPrslno = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPrslno"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnMaxView() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnMaxView = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnMaxView"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblBillDate() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("label")
            Me.lblBillDate = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "lblBillDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "HValue")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnMode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnMode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnMode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhfoucode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hfoucode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hfoucode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhfmhcode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hfmhcode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hfmhcode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidPrslno() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidPrslno = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPrslno"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtNewDoctorName() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtNewDoctorName = __ctrl
            __ctrl.Name = "txtNewDoctorName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtNewDoctorName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 185px; text-transform: uppercase; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; border-left: 3px solid red; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtShortName() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtShortName = __ctrl
            __ctrl.Name = "txtShortName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtShortName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 55px; text-transform: uppercase; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; border-left: 3px solid red; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 5
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDocQualification() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtDocQualification = __ctrl
            __ctrl.Name = "txtDocQualification"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtDocQualification"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDocMob() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtDocMob = __ctrl
            __ctrl.Name = "txtDocMob"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtDocMob"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 105px; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDocEmail() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtDocEmail = __ctrl
            __ctrl.Name = "txtDocEmail"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtDocEmail"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 185px; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 100
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnAddDoctor() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.btnAddDoctor = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnAddDoctor"
            __ctrl.Value = "Add"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin: 4px; text-align: center; color: black; width: 100px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAddDoctorDiv() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.AddDoctorDiv = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "AddDoctorDiv"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder LGShadow Popup")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div>" & vbCrLf & vbCrLf &
                "                            </div>" & vbCrLf &
                "                            <table>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td>Doctor Name" & vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtNewDoctorName()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td>Short Name" & vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        "))
            Dim __ctrl2 As HtmlInputText = Me.__BuildControltxtShortName()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td>Qualification" & vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        "))
            Dim __ctrl3 As HtmlInputText = Me.__BuildControltxtDocQualification()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td>Mobile" & vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        "))
            Dim __ctrl4 As HtmlInputText = Me.__BuildControltxtDocMob()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td>Email ID" & vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        "))
            Dim __ctrl5 As HtmlInputText = Me.__BuildControltxtDocEmail()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                            </table>" & vbCrLf &
                "                            <div class=""rw1"">" & vbCrLf &
                "                                "))
            Dim __ctrl6 As HtmlInputButton = Me.__BuildControlbtnAddDoctor()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & vbCrLf & "                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("Ref Hospital" & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRefHospital() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtRefHospital = __ctrl
            __ctrl.Name = "txtRefHospital"
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", " txttolbl ")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtRefHospital"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; text-transform: uppercase; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidRefHospital() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidRefHospital = __ctrl
            __ctrl.ID = "hidRefHospital"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtRefHospital()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControlhidRefHospital()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control7()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control8()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            Me.__BuildControl__control6(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("Ref Doctor" & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRefDoctor() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtRefDoctor = __ctrl
            __ctrl.Name = "txtRefDoctor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtRefDoctor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 81%; border: 1px solid #898A8B; border-radius: 3px; text-transform: uppercase; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px; margin-top: 2px; border-left: 3px solid red!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidRefDoctor() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidRefDoctor = __ctrl
            __ctrl.ID = "hidRefDoctor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControladdDoctor() As HtmlImage
            Dim __ctrl As New HtmlImage()
            Me.addDoctor = __ctrl
            __ctrl.Alt = ""
            __ctrl.Src = "~/img/doctorLogin.png"
            __ctrl.ID = "addDoctor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton ")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; width: 14px; height: 10px; margin-top: 0.15px; margin-bottom: 1.25px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Add Doctor")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtRefDoctor()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControlhidRefDoctor()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl3 As HtmlImage = Me.__BuildControladdDoctor()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control11()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control12()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            Me.__BuildControl__control10(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("Nationality" & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtNationality() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtNationality = __ctrl
            __ctrl.Name = "txtNationality "
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtNationality"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; text-transform: uppercase; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidNationality() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidNationality = __ctrl
            __ctrl.ID = "hidNationality"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtNationality()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControlhidNationality()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control15()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control16()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            Me.__BuildControl__control14(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("Mobile #" & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtMobile() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtMobile = __ctrl
            __ctrl.Name = "txtMobile"
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtMobile"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 20
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtMobile()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control19()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control20()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            Me.__BuildControl__control18(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As HtmlTableRowCollection)
            Dim __ctrl1 As HtmlTableRow = Me.__BuildControl__control5()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableRow = Me.__BuildControl__control9()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As HtmlTableRow = Me.__BuildControl__control13()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As HtmlTableRow = Me.__BuildControl__control17()
            __ctrl.Add(__ctrl4)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltblCustumData() As HtmlTable
            Dim __ctrl As New HtmlTable()
            Me.tblCustumData = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "tblCustumData"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border: none; width: 97%; padding-bottom: 0px;")
            __ctrl.CellPadding = 0
            Me.__BuildControl__control4(__ctrl.Rows)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%; white-space: nowrap;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("Name" & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSalutation() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtSalutation = __ctrl
            __ctrl.Name = "txtSalutation"
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtSalutation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%; text-transform: uppercase; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", " txttolbl")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 8
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidSalutation() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidSalutation = __ctrl
            __ctrl.ID = "hidSalutation"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientName() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtPatientName = __ctrl
            __ctrl.Name = "txtPatientName"
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPatientName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%; text-transform: uppercase; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", " txttolbl")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 100
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtSalutation()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControlhidSalutation()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl3 As HtmlInputText = Me.__BuildControltxtPatientName()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control24()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control25()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            Me.__BuildControl__control23(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "white-space: nowrap;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("Address" & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAddress1() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtAddress1 = __ctrl
            __ctrl.Name = "txtAddress1"
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtAddress1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 33%; text-transform: uppercase; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 40
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAddress2() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtAddress2 = __ctrl
            __ctrl.Name = "txtAddress2"
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtAddress2"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 33%; text-transform: uppercase; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 40
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtAddress1()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl2 As HtmlInputText = Me.__BuildControltxtAddress2()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control28()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control29()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            Me.__BuildControl__control27(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "white-space: nowrap;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("E-mail ID"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEmail() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtEmail = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtEmail"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl  NewText")
            __ctrl.Disabled = True
            __ctrl.Name = "txtEmail"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 33%; text-transform: lowercase; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px; margin-top: 2px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 70
            CType(__ctrl, IAttributeAccessor).SetAttribute("data-manname", "Ptc_Email")
            CType(__ctrl, IAttributeAccessor).SetAttribute("data-tab", "first")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "white-space: nowrap;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtEmail()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control32()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control33()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "padding: 2px")
            Me.__BuildControl__control31(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "white-space: nowrap;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("Gender/Age" & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtGender() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtGender = __ctrl
            __ctrl.Name = "txtGender"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.Disabled = True
            __ctrl.ID = "txtGender"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate3 txttolbl")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            __ctrl.MaxLength = 50
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAge() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtAge = __ctrl
            __ctrl.Name = "txtAge"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.Disabled = True
            __ctrl.ID = "txtAge"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate3 txttolbl")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            __ctrl.MaxLength = 3
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtMonths() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtMonths = __ctrl
            __ctrl.Name = "txtMonths"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl")
            __ctrl.Disabled = True
            __ctrl.ID = "txtMonths"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 2
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDays() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtDays = __ctrl
            __ctrl.Name = "txtDays"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl")
            __ctrl.Disabled = True
            __ctrl.ID = "txtDays"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.MaxLength = 2
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControltxtGender()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    /" & vbCrLf & "                                            "))
            Dim __ctrl2 As HtmlInputText = Me.__BuildControltxtAge()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Years" & vbCrLf & "                                    "))
            Dim __ctrl3 As HtmlInputText = Me.__BuildControltxtMonths()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Months" & vbCrLf & "                                    "))
            Dim __ctrl4 As HtmlInputText = Me.__BuildControltxtDays()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Days &nbsp &nbsp &nbsp &nbsp" & vbCrLf &
                "                                           " & vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control35(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control36()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control37()
            __ctrl.Add(__ctrl2)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            Me.__BuildControl__control35(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As HtmlTableRowCollection)
            Dim __ctrl1 As HtmlTableRow = Me.__BuildControl__control22()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableRow = Me.__BuildControl__control26()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As HtmlTableRow = Me.__BuildControl__control30()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As HtmlTableRow = Me.__BuildControl__control34()
            __ctrl.Add(__ctrl4)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltblpatientdata() As HtmlTable
            Dim __ctrl As New HtmlTable()
            Me.tblpatientdata = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "tblpatientdata"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border: none; width: 99%;")
            __ctrl.CellPadding = 0
            Me.__BuildControl__control21(__ctrl.Rows)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <table id=""tblProcedReq"" style=""border: none; width: 100%;"">" & vbCrLf & vbCrLf &
                "                                        " & vbCrLf &
                "                                        <div onclick=""SortRows(this)"" class=""sorticon""></div>" & vbCrLf & vbCrLf &
                "                                        <thead>" & vbCrLf &
                "                                            <tr style=""background-color: #dcf7fb; top: 0px; height: 18px!important; position: sticky;"">" & vbCrLf &
                "                                                <td style=""text-align: left; width: 2%; height: 18px!important"">SLNO" & vbCrLf &
                "                                                </td>" & vbCrLf &
                "                                                <td style=""text-align: left; width: 77%; height: 18px!important"">Item Description" & vbCrLf &
                "                                                </td>" & vbCrLf & vbCrLf &
                "                                                <td style=""text-align: left; width: 5%; height: 18px!important; display: none;"">Units" & vbCrLf &
                "                                                </td>" & vbCrLf & vbCrLf &
                "                                                <td style=""text-align: left; width: 5%; height: 18px!important; display: none;"">Rate" & vbCrLf &
                "                                                </td>" & vbCrLf &
                "                                                <td style=""text-align: left; width: 5%; height: 18px!important;"">Delete" & vbCrLf &
                "                                        " & vbCrLf &
                "                                                </td>" & vbCrLf & vbCrLf &
                "                                                <td style=""text-align: left; width: 5%; height: 18px!important;"">Add" & vbCrLf &
                "                                        " & vbCrLf &
                "                                                </td>" & vbCrLf & vbCrLf &
                "                                            </tr>" & vbCrLf &
                "                                        </thead>" & vbCrLf & vbCrLf &
                "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.SetStaticString(0, vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control43
            Return __ctrl
        End Function

        Public Sub __DataBind__control43(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Global.System.Convert.ToString(Container.ItemIndex + 1, Global.System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidItemSlno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control44
            Return __ctrl
        End Function

        Public Sub __DataBinding__control44(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Global.System.Convert.ToString(Container.ItemIndex + 1, Global.System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            __ctrl.ID = "tdslno"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 2%; padding-left: 5px; font-size: 11.45px!important;")
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control43()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control44()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.SetStaticString(0, vbCrLf & "                                        <span class=""BillItemDesc"">" & vbCrLf & "                                            ")
            __ctrl.SetStaticString(1, " " & vbCrLf & "                                        </span>" & vbCrLf & vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control46
            Return __ctrl
        End Function

        Public Sub __DataBind__control46(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Global.System.Convert.ToString(Container.DataItem("Procedure"), Global.System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPrclist"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control47
            Return __ctrl
        End Function

        Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Global.System.Convert.ToString(Container.DataItem("Procedure"), Global.System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidProcdreCode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control48
            Return __ctrl
        End Function

        Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Global.System.Convert.ToString(Container.DataItem("ProcedureCode"), Global.System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            __ctrl.ID = "tddesc"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 77%; padding-left: 2px; text-align: left;")
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control46()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control47()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControl__control48()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control45
            Return __ctrl
        End Function

        Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As HtmlTableCell = CType(sender, HtmlTableCell)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            CType(target, IAttributeAccessor).SetAttribute("title", Global.System.Convert.ToString(Container.DataItem("Procedure"), Global.System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "lblunits"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl")
            __ctrl.Disabled = True
            __ctrl.MaxLength = 14
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return decimalnumbersOnly(this, event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 80%; text-align: right; background-color: white!important;")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control50
            Return __ctrl
        End Function

        Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Global.System.Convert.ToString(Container.DataItem("Units"), Global.System.Globalization.CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("data-prevvalue", Global.System.Convert.ToString(Container.DataItem("Units"), Global.System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%; text-align: right;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                        "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControl__control50()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "lblRate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txttolbl")
            __ctrl.Disabled = True
            __ctrl.MaxLength = 14
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 84%; text-align: right; background-color: white!important;")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control52
            Return __ctrl
        End Function

        Public Sub __DataBinding__control52(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Global.System.Convert.ToString(Container.DataItem("Rate"), Global.System.Globalization.CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("data-prevvalue", Global.System.Convert.ToString(Container.DataItem("Rate"), Global.System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidrte"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control53
            Return __ctrl
        End Function

        Public Sub __DataBinding__control53(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Global.System.Convert.ToString(Container.DataItem("Rate"), Global.System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: right;display:none;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControl__control52()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                        "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control53()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As ImageButton
            Dim __ctrl As New ImageButton()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "imgDelete"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Clear")
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 2.3px; margin-top: 0px; cursor: pointer;")
            __ctrl.CssClass = "NewButton"
            __ctrl.ImageUrl = "../Img/Clear.png"
            __ctrl.ToolTip = "Delete Row"
            __ctrl.CommandName = "DeleteRow"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control55
            Return __ctrl
        End Function

        Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim target As ImageButton = CType(sender, ImageButton)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.CommandArgument = Global.System.Convert.ToString(Container.ItemIndex, Global.System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            __ctrl.ID = "deleteid"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As ImageButton = Me.__BuildControl__control55()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control42()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control45()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As HtmlTableCell = Me.__BuildControl__control49()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As HtmlTableCell = Me.__BuildControl__control51()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As HtmlTableCell = Me.__BuildControl__control54()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As HtmlTableCell = Me.__BuildControl__control56()
            __ctrl.Add(__ctrl6)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            __ctrl.TemplateControl = Me
            __ctrl.BgColor = "#f0efef"
            __ctrl.ID = "rwSeleceted"
            Me.__BuildControl__control41(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim __ctrl1 As HtmlTableRow = Me.__BuildControl__control40()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            __ctrl.ID = "ftdslno"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 2%;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "TxtProcedurelist"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4  Mandatory")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; border-left: 3px solid red;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "TxtFootProcedurelist"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidProcedurelist"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFootprocedureCode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hfFootProcDoCode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFootShDate"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFootAllowZeroRate"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            __ctrl.ID = "ftddesc"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 77%;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControl__control62()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control63()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControl__control64()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl4 As HtmlInputHidden = Me.__BuildControl__control65()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControl__control66()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl6 As HtmlInputHidden = Me.__BuildControl__control67()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl7 As HtmlInputHidden = Me.__BuildControl__control68()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtUnits"
            __ctrl.Value = "0.00"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4 ")
            __ctrl.MaxLength = 14
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return decimalnumbersOnly(this, event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; text-align: right; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFootUnits"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidUnits"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%; text-align: right;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControl__control70()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control71()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControl__control72()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.Disabled = True
            __ctrl.ID = "txtRate"
            __ctrl.Value = "0.00"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate3 Mandatory txtDecimal txttolbl")
            __ctrl.MaxLength = 14
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return decimalnumbersOnly(this, event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 80%; text-align: right; background-color: white!important; border: 1px solid #898A8B; border-radius: 3px; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFootOrgRate"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidRate"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFootMinrate"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFootMaxrate"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            __ctrl.ID = "tdStop"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: right;display:none;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As HtmlInputText = Me.__BuildControl__control74()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                        "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control75()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControl__control76()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl4 As HtmlInputHidden = Me.__BuildControl__control77()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControl__control78()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFootItemSlno"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As ImageButton
            Dim __ctrl As New ImageButton()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ImageUrl = "../Img/OK.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 2.3px; margin-top: 0px; cursor: pointer;")
            __ctrl.CommandName = "AddRow"
            __ctrl.CssClass = "NewButton"
            __ctrl.ID = "imgAdd"
            __ctrl.ToolTip = "Add Item"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl1 As HtmlInputHidden = Me.__BuildControl__control80()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl2 As ImageButton = Me.__BuildControl__control81()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As HtmlTableCell
            Dim __ctrl As New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: center;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(ByVal __ctrl As HtmlTableCellCollection)
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control60()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control61()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As HtmlTableCell = Me.__BuildControl__control69()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As HtmlTableCell = Me.__BuildControl__control73()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As HtmlTableCell = Me.__BuildControl__control79()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As HtmlTableCell = Me.__BuildControl__control82()
            __ctrl.Add(__ctrl6)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As HtmlTableRow
            Dim __ctrl As New HtmlTableRow()
            __ctrl.TemplateControl = Me
            __ctrl.BgColor = "#f0efef"
            __ctrl.ID = "trFooter"
            CType(__ctrl, IAttributeAccessor).SetAttribute("data-slno", "0")
            Me.__BuildControl__control59(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim __ctrl1 As HtmlTableRow = Me.__BuildControl__control58()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRptProcedReq() As Repeater
            Dim __ctrl As New Repeater()
            Me.RptProcedReq = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control38))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control39))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control57))
            __ctrl.ID = "RptProcedReq"
            __ctrl.Visible = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnChanged() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnChanged = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnChanged"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhfuserCode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hfuserCode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hfuserCode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtCancel() As Button
            Dim __ctrl As New Button()
            Me.btCancel = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btCancel"
            __ctrl.CssClass = "NewButton FootButton"
            __ctrl.Text = "Delete [Alt+L]"
            __ctrl.ToolTip = "Delete [Alt+L]"
            __ctrl.AccessKey = "L"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "min-width: 100px; height: 30px")
            __ctrl.Visible = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtDeleteBill() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.btDeleteBill = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "btDeleteBill"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "button"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearchProcedure() As Button
            Dim __ctrl As New Button()
            Me.btnSearchProcedure = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnSearchProcedure"
            __ctrl.CssClass = "NewButton FootButton"
            __ctrl.Text = "Search [Alt+R]"
            __ctrl.ToolTip = "Search [Alt+R]"
            __ctrl.AccessKey = "R"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "min-width: 100px; height: 30px")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtSave() As Button
            Dim __ctrl As New Button()
            Me.btSave = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btSave"
            __ctrl.CssClass = "NewButton FootButton"
            __ctrl.Text = "Save [Alt+S]"
            __ctrl.ToolTip = "Save [Alt+S]"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "min-width: 100px; height: 30px")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtNew() As Button
            Dim __ctrl As New Button()
            Me.btNew = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btNew"
            __ctrl.CssClass = "NewButton FootButton"
            __ctrl.Text = "Clear [Alt+C]"
            __ctrl.ToolTip = "Clear [Alt+C]"
            __ctrl.AccessKey = "c"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "min-width: 100px; height: 30px")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "            <div id=""SummaryDiv"">" & vbCrLf & vbCrLf & "                "))
            Dim __ctrl1 As HtmlInputHidden = Me.__BuildControlhidMode()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControlhidDecimal()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & vbCrLf & "                "))
            Dim __ctrl3 As HtmlGenericControl = Me.__BuildControlDivTopLabel()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "                <!-- Billing Informations !--->" & vbCrLf &
                "                <div id=""TopBillInfoDiv"" class=""LGBorder"">" & vbCrLf &
                "                    Patient ID" & vbCrLf &
                "                       " & vbCrLf & "                "))
            Dim __ctrl4 As HtmlInputHidden = Me.__BuildControlhdptno()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl5 As HtmlInputText = Me.__BuildControltxtPatientID()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl6 As HtmlInputHidden = Me.__BuildControlhidPatientID()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl7 As HtmlInputButton = Me.__BuildControlbtSearch()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl8 As HtmlImage = Me.__BuildControlsearchregbtn()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl9 As HtmlImage = Me.__BuildControlpateditbtn()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    </label>" & vbCrLf & "                            "))
            Dim __ctrl10 As HtmlInputHidden = Me.__BuildControlhdnPrslno()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl11 As HtmlInputHidden = Me.__BuildControlhdnMaxView()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Date :" & vbCrLf & "                        "))
            Dim __ctrl12 As HtmlGenericControl = Me.__BuildControllblBillDate()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    <div id=""TopButtonsDiv"">" & vbCrLf & vbCrLf & "                        "))
            Dim __ctrl13 As HtmlInputHidden = Me.__BuildControlhdnMode()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl14 As HtmlInputHidden = Me.__BuildControlhfoucode()
            __parser.AddParsedSubObject(__ctrl14)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl15 As HtmlInputHidden = Me.__BuildControlhfmhcode()
            __parser.AddParsedSubObject(__ctrl15)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl16 As HtmlInputHidden = Me.__BuildControlhidPrslno()
            __parser.AddParsedSubObject(__ctrl16)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        " & vbCrLf & "                        "))
            Dim __ctrl17 As HtmlGenericControl = Me.__BuildControlAddDoctorDiv()
            __parser.AddParsedSubObject(__ctrl17)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        "))
            Dim __ctrl18 As HtmlTable = Me.__BuildControltblCustumData()
            __parser.AddParsedSubObject(__ctrl18)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & vbCrLf & vbCrLf &
                "                    <!-- Patient Informations !--->" & vbCrLf &
                "                    <div id=""PatientDataDiv"" class=""LGBorder"" style=""width:69%;box-sizing: border-box;"">" & vbCrLf & vbCrLf &
                "                        "))
            Dim __ctrl19 As HtmlTable = Me.__BuildControltblpatientdata()
            __parser.AddParsedSubObject(__ctrl19)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        <div id=""divProceduresList"" class=""LGBorder"">" & vbCrLf & vbCrLf &
                "                            "))
            Dim __ctrl20 As Repeater = Me.__BuildControlRptProcedReq()
            __parser.AddParsedSubObject(__ctrl20)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & vbCrLf &
                "                        "))
            Dim __ctrl21 As HtmlInputHidden = Me.__BuildControlhdnChanged()
            __parser.AddParsedSubObject(__ctrl21)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    "))
            Dim __ctrl22 As HtmlInputHidden = Me.__BuildControlhfuserCode()
            __parser.AddParsedSubObject(__ctrl22)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf &
                "                    <div id=""divFooterButtons"" style=""width: 64%; float: right; text-align: right;"">" & vbCrLf &
                "                        "))
            Dim __ctrl23 As Button = Me.__BuildControlbtCancel()
            __parser.AddParsedSubObject(__ctrl23)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl24 As HtmlInputButton = Me.__BuildControlbtDeleteBill()
            __parser.AddParsedSubObject(__ctrl24)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl25 As Button = Me.__BuildControlbtnSearchProcedure()
            __parser.AddParsedSubObject(__ctrl25)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl26 As Button = Me.__BuildControlbtSave()
            __parser.AddParsedSubObject(__ctrl26)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl27 As Button = Me.__BuildControlbtNew()
            __parser.AddParsedSubObject(__ctrl27)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    </div>" & vbCrLf & vbCrLf & vbCrLf &
                "                </div>" & vbCrLf & vbCrLf &
                "            </div>" & vbCrLf & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As AsyncPostBackTrigger
            Dim __ctrl As New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnAddDoctor"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control85() As AsyncPostBackTrigger
            Dim __ctrl As New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnSearchProcedure"
            __ctrl.EventName = "Click"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As AsyncPostBackTrigger
            Dim __ctrl As New AsyncPostBackTrigger()
            __ctrl.ControlID = "btSave"
            __ctrl.EventName = "Click"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As AsyncPostBackTrigger
            Dim __ctrl As New AsyncPostBackTrigger()
            __ctrl.ControlID = "btDeleteBill"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As AsyncPostBackTrigger
            Dim __ctrl As New AsyncPostBackTrigger()
            __ctrl.ControlID = "btNew"
            __ctrl.EventName = "Click"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control83(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim __ctrl1 As AsyncPostBackTrigger = Me.__BuildControl__control84()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As AsyncPostBackTrigger = Me.__BuildControl__control85()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As AsyncPostBackTrigger = Me.__BuildControl__control86()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As AsyncPostBackTrigger = Me.__BuildControl__control87()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As AsyncPostBackTrigger = Me.__BuildControl__control88()
            __ctrl.Add(__ctrl5)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As New UpdatePanel()
            Me.UpdatePanel1 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            __ctrl.ID = "UpdatePanel1"
            Me.__BuildControl__control83(__ctrl.Triggers)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent2(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
            Dim __ctrl1 As UpdateProgress = Me.__BuildControlupdateProgress2()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
            Dim __ctrl2 As UpdatePanel = Me.__BuildControlUpdatePanel1()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As lp_lplabbilling_aspx)
            __ctrl.Title = "Ellíder :: Lap Portal Billing- Easy Billing "
            __ctrl.MasterPageFile = "~/LP/LabPortal.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("head", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent2)))
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(lp_lplabbilling_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1389899970
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
