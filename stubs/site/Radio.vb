' The radio service's web player, for www.sirius.com (us) and www.siriuscanada.ca (ca).

Module Radio

    Public Function Answer(ByVal method As String, ByVal address As System.Uri) As Site.Reply
        Dim path As String = address.AbsolutePath
        If path = "/mp/test/page" Then
            Return New Site.Reply("<html><head><title>Test page</title></head><body><p>A page of the web player.</p></body></html>")
        ElseIf path = "/mp/test/error" Then
            Return New Site.Reply("<html><body><p>Sorry an error has occurred. Please try again later.</p></body></html>")
        End If
        Return Site.NotFound(address)
    End Function

End Module
