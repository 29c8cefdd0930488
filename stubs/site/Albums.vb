' The album web service (ecs.amazonaws.com/onca/xml, ItemSearch), answered from data/catalog.txt
' in the response shape of its 2008-04-07 version: SearchIndex=Music finds an artist's albums,
' SearchIndex=MP3Downloads the songs whose artist and title are all in Keywords. The covers are
' served under /images/<item number>.gif. Found items follow the echo of the request and their
' count, as the service sends them.

Module Albums

    Private Const Space As String = "http://webservices.amazon.com/AWSECommerceService/2008-04-07"

    Public Function Answer(ByVal address As System.Uri) As Site.Reply
        If address.AbsolutePath.StartsWith("/images/") Then
            Return Radio.Picture(System.IO.Path.GetFileNameWithoutExtension(address.AbsolutePath), 160, 160)
        End If
        ' Only SearchIndex, Artist and Keywords are read here; the Operation, the access key and
        ' the other parameters the real service checks are ignored.
        Dim query As System.Collections.Specialized.NameValueCollection = System.Web.HttpUtility.ParseQueryString(address.Query)
        Dim items As New System.Text.StringBuilder()
        Dim found As Integer = 0
        For Each f As String() In Site.DataRows("catalog.txt")
            If f(0) = "album" AndAlso query("SearchIndex") = "Music" AndAlso f(1).ToLower() = ("" & query("Artist")).ToLower() Then
                items.Append("<Item><ASIN>" & f(5) & "</ASIN><DetailPageURL>http://www.amazon.com/dp/" & f(5) & "</DetailPageURL>" & _
                    "<MediumImage><URL>http://ecs.amazonaws.com/images/" & f(5) & ".gif</URL><Height>160</Height><Width>160</Width></MediumImage>" & _
                    "<ItemAttributes><Artist>" & Xml(f(1)) & "</Artist><Title>" & Xml(f(2)) & "</Title><ReleaseDate>" & f(3) & "</ReleaseDate></ItemAttributes>" & _
                    "<Offers><Offer><OfferListing><Price><Amount>" & f(4) & "</Amount></Price></OfferListing></Offer></Offers><Tracks><Disc Number=""1"">")
                Dim number As Integer = 1
                For Each track As String In f(6).Split(";"c)
                    items.Append("<Track Number=""" & number & """>" & Xml(track) & "</Track>")
                    number += 1
                Next
                items.Append("</Disc></Tracks></Item>")
                found += 1
            ElseIf f(0) = "mp3" AndAlso query("SearchIndex") = "MP3Downloads" AndAlso (" " & ("" & query("Keywords")).ToLower() & " ").Contains(" " & f(1).ToLower() & " ") AndAlso ("" & query("Keywords")).ToLower().Contains(f(2).ToLower()) Then
                items.Append("<Item><ASIN>" & f(4) & "</ASIN><DetailPageURL>http://www.amazon.com/dp/" & f(4) & "</DetailPageURL>" & _
                    "<ItemAttributes><Creator Role=""Primary Contributor"">" & Xml(f(1)) & "</Creator><Title>" & Xml(f(2)) & "</Title></ItemAttributes>" & _
                    "<OfferSummary><LowestNewPrice><Amount>" & f(3) & "</Amount></LowestNewPrice></OfferSummary></Item>")
                found += 1
            End If
        Next
        If items.Length = 0 Then
            items.Append("<Request><Errors><Error><Message>We did not find any matches for your request.</Message></Error></Errors></Request>")
        Else
            ' TotalPages is fixed at 1 and every match is listed, whereas the real service gives
            ' at most ten items a page.
            items.Insert(0, "<Request><IsValid>True</IsValid><ItemSearchRequest><Artist>" & Xml("" & query("Artist")) & "</Artist><Keywords>" & Xml("" & query("Keywords")) & "</Keywords>" & _
                "<SearchIndex>" & Xml(query("SearchIndex")) & "</SearchIndex></ItemSearchRequest></Request><TotalResults>" & found & "</TotalResults><TotalPages>1</TotalPages>")
        End If
        Return New Site.Reply("<?xml version=""1.0"" encoding=""UTF-8""?><ItemSearchResponse xmlns=""" & Space & """><Items>" & items.ToString & "</Items></ItemSearchResponse>", "text/xml")
    End Function

    Private Function Xml(ByVal text As String) As String
        Return System.Security.SecurityElement.Escape(text)
    End Function

End Module
