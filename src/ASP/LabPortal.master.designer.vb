Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class lp_labportal_master
        Inherits Global.System.Web.UI.MasterPage

        Private __Template_head As ITemplate

        Private __Template_ContentPlaceHolder1 As ITemplate

        Protected WithEvents head As ContentPlaceHolder

        Protected WithEvents ScriptManager1 As ScriptManager

        Protected WithEvents ContentPlaceHolder1 As ContentPlaceHolder

        Protected WithEvents form1 As HtmlForm

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/LP/LabPortal.master"
            Me.ContentPlaceHolders.Add("head")
            Me.ContentPlaceHolders.Add("contentplaceholder1")
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlhead() As ContentPlaceHolder
            Dim __ctrl As New ContentPlaceHolder()
            Me.head = __ctrl
            __ctrl.ID = "head"
            If Me.ContentTemplates IsNot Nothing Then
                Me.__Template_head = CType(Me.ContentTemplates("head"), ITemplate)
            End If
            If Me.__Template_head IsNot Nothing Then
                Me.__Template_head.InstantiateIn(__ctrl)
            Else
                Dim __parser As IParserAccessor = __ctrl
                __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            End If
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim __ctrl As New HtmlHead("head")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim __ctrl1 As ContentPlaceHolder = Me.__BuildControlhead()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As New ScriptManager()
            Me.ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlContentPlaceHolder1() As ContentPlaceHolder
            Dim __ctrl As New ContentPlaceHolder()
            Me.ContentPlaceHolder1 = __ctrl
            __ctrl.ID = "ContentPlaceHolder1"
            If Me.ContentTemplates IsNot Nothing Then
                Me.__Template_ContentPlaceHolder1 = CType(Me.ContentTemplates("ContentPlaceHolder1"), ITemplate)
            End If
            If Me.__Template_ContentPlaceHolder1 IsNot Nothing Then
                Me.__Template_ContentPlaceHolder1.InstantiateIn(__ctrl)
            Else
                Dim __parser As IParserAccessor = __ctrl
                __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            End If
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim __ctrl As New HtmlForm()
            Me.form1 = __ctrl
            __ctrl.ID = "form1"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim __ctrl1 As ScriptManager = Me.__BuildControlScriptManager1()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim __ctrl2 As ContentPlaceHolder = Me.__BuildControlContentPlaceHolder1()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As lp_labportal_master)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & "<html>" & vbCrLf))
            Dim __ctrl1 As HtmlHead = Me.__BuildControl__control2()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim __ctrl2 As HtmlForm = Me.__BuildControlform1()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
        End Sub
    End Class
End Namespace
