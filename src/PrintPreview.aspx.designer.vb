Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class caredesk_printpreview_aspx
        Inherits Global.EMR_PrintPreview

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/CareDesk/PrintPreview.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/CareDesk/PrintPreview.aspx"
                dependencies(1) = "~/CareDesk/PrintPreview.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim title As New HtmlTitle()
            Return title
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/bluestyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/StyleReport.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim link As New HtmlLink()
            CType(link, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            link.Href = "../img/favicon.ico"
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim head As New HtmlHead("head")
            Dim title As HtmlTitle = __BuildControl__control3()
            Dim blueStyleLink, reportStyleLink, recordStyleLink, iconLink As HtmlLink
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(title)
            blueStyleLink = __BuildControl__control4()
            parser.AddParsedSubObject(blueStyleLink)
            reportStyleLink = __BuildControl__control5()
            parser.AddParsedSubObject(reportStyleLink)
            recordStyleLink = __BuildControl__control6()
            parser.AddParsedSubObject(recordStyleLink)
            iconLink = __BuildControl__control7()
            parser.AddParsedSubObject(iconLink)
            head.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control2))
            Return head
        End Function

        Private Sub __Render__control2(__w As HtmlTextWriter, parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            __w.Write(vbCrLf & "    <script type=""text/javascript"" src=""../jqueryui/js/jquery-1.9.0.js""></script>" & vbCrLf & "    " & vbCrLf & "    ")
            parameterContainer.Controls(3).RenderControl(__w)
            __w.Write(vbCrLf & "    <!-- Fav and touch icons -->" & vbCrLf & "    ")
            parameterContainer.Controls(4).RenderControl(__w)
            __w.Write(vbCrLf & "    <script type=""text/javascript"">" & vbCrLf & "        $(document).ready(function () {" & vbCrLf & vbCrLf & "            if ('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Popup")))
            Me.WriteUTF8ResourceString(__w, 0, 320, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Page")))
            Me.WriteUTF8ResourceString(__w, 320, 278, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Page")))
            Me.WriteUTF8ResourceString(__w, 598, 274, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Page")))
            Me.WriteUTF8ResourceString(__w, 872, 279, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Page")))
            Me.WriteUTF8ResourceString(__w, 1151, 493, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Page")))
            Me.WriteUTF8ResourceString(__w, 1644, 1484, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlspTitle() As HtmlGenericControl
            Dim span As New HtmlGenericControl("span")
            spTitle = span
            span.ID = "spTitle"
            Dim parser As IParserAccessor = span
            parser.AddParsedSubObject(New LiteralControl("Print Preview"))
            Return span
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlgrdList() As GridView
            Dim grid As New GridView()
            grdList = grid
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "grdList"
            grid.CssClass = "CommonTable"
            grid.AutoGenerateColumns = False
            grid.GridLines = GridLines.None
            grid.Width = New Unit(100.0R, UnitType.Percentage)
            grid.EmptyDataRowStyle.HorizontalAlign = HorizontalAlign.Center
            Return grid
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPrintAreaDiv() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            PrintAreaDiv = div
            div.ID = "PrintAreaDiv"
            CType(div, IAttributeAccessor).SetAttribute("style", "display: block")
            Dim grid As GridView
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            grid = __BuildControlgrdList()
            parser.AddParsedSubObject(grid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Return div
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlfrmPrintPreview() As HtmlForm
            Dim form As New HtmlForm()
            frmPrintPreview = form
            form.ID = "frmPrintPreview"
            Dim titleSpan, printArea As HtmlGenericControl
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div class=""TitleDisplay"">" & vbCrLf & "        "))
            titleSpan = __BuildControlspTitle()
            parser.AddParsedSubObject(titleSpan)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3128, 504, True))
            printArea = __BuildControlPrintAreaDiv()
            parser.AddParsedSubObject(printArea)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
            Return form
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(__ctrl As caredesk_printpreview_aspx)
            InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = __BuildControl__control2()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            form = __BuildControlfrmPrintPreview()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            AddWrappedFileDependencies(__fileDependencies)
            Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 68262496
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
