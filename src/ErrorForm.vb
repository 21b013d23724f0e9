' ~/OP/ErrorForm.aspx: where the page's error paths go, showing the Message of the query string.
Public Class OP_ErrorForm
    Inherits Page

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        writer.Write("<!DOCTYPE html><html><head><title>Error</title></head><body><h3>Error</h3><p id=""lblMessage"">" &
            HttpUtility.HtmlEncode(Request("Message")) & "</p></body></html>")
    End Sub
End Class
