' Stand-in for Telerik UI for ASP.NET AJAX (Telerik.Web.UI), which NuGet does not serve: only the
' four controls and the members that help tip 7 uses, each handing on to System.Web.

Namespace Telerik.Web.UI

    ''' <summary>
    ''' Its parsed children render as they are.
    ''' </summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class RadAjaxManager
        Inherits WebControl
    End Class

    ''' <summary>
    ''' The AJAX-updatable region: a postback from a control inside it is asynchronous and updates
    ''' the panel, rendered as a div with the class and size set on it.
    ''' </summary>
    Public Class RadAjaxPanel
        Inherits UpdatePanel

        Public Property Width As Unit
        Public Property Height As Unit
        Public Property CssClass As String

        Protected Overrides Sub AddParsedSubObject(ByVal obj As Object)
            ContentTemplateContainer.Controls.Add(DirectCast(obj, Control))
        End Sub

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, CssClass)
            writer.AddStyleAttribute(HtmlTextWriterStyle.Width, Width.ToString())
            writer.AddStyleAttribute(HtmlTextWriterStyle.Height, Height.ToString())
            MyBase.Render(writer)
        End Sub

    End Class

End Namespace
