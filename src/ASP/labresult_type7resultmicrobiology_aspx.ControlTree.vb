' Builds the page's control tree when ASP.NET initializes the page. FrameworkInitialize calls the
' base, sets the string resource pointer, then calls __BuildControlTree, which writes literal
' markup around a head control and the REmicrobiology form. The form builder adds a script manager
' and the updMessage update panel between literal fragments, ending with a hidden div that holds
' an iframe. Each builder stores its new control in the page field of the same name before
' returning it, so those fields are set once the tree exists. After the tree is built, file
' dependencies are registered and request input validation is switched on.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
    Partial Public Class labresult_type7resultmicrobiology_aspx
        Inherits Global.LabResult_Type7ResultMicrobiology

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdMessage() As UpdatePanel
            Dim panel As New UpdatePanel()
            ' The field is set before the panel is configured, so page code can reach the panel
            ' through updMessage once the tree is built.
            Me.updMessage = panel
            ' The content is not built here: the template builder calls __BuildControl__control10
            ' only when the panel instantiates its template.
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            panel.ID = "updMessage"
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlREmicrobiology() As HtmlForm
            Dim form As New HtmlForm()
            Me.REmicrobiology = form
            form.ID = "REmicrobiology"
            Dim scriptManager As ScriptManager
            Dim panel As UpdatePanel
            ' Children are appended in call order, so the order of these calls fixes the order of
            ' the rendered markup.
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div style="""">" & vbCrLf & "      Specifically For Lakeside Clinic</div>" & vbCrLf & "    "))
            scriptManager = Me.__BuildControlScriptManager1()
            ' The script manager goes in ahead of the update panel because an UpdatePanel needs a
            ' ScriptManager on the page to work.
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            panel = Me.__BuildControlupdMessage()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""ViewTestLog"" style=""display: none"">" & vbCrLf & "        <iframe id=""IframeViewTestLog"" style=""width: 700px; height: 600px; border: 0px; display: none"">" & vbCrLf & "        </iframe>" & vbCrLf & "    </div>" & vbCrLf & "    "))
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As labresult_type7resultmicrobiology_aspx)
            ' Culture is set before any child control is created, so every control in the tree is
            ' built under the request's culture.
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = Me.__BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            form = Me.__BuildControlREmicrobiology()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' This turns on validation of the request collections, which then runs when those
            ' collections are first read.
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 425868300
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class
End Namespace
