' Drives a streaming radio web session through the embedded browser form (Browser.WebBrowserForm)
' and feeds the results into the Main form. A "login" call to getURL loads the login page and
' stores the hidden token and captcha ID in module fields; doLogin then posts them back with the
' stored credentials and the typed captcha code. getStreams scrapes the station options into the
' combo box and into theStreamArray, which getLandingPage needs in order to build a station URL;
' getStreamDetails then finds the stream address on that page and starts playback. The rest of the
' module handles station lookups in a local XML file, album and MP3 lookups through the Amazon
' product web service, logging and layout of the main window.
Imports System.Xml
Module Factory

    ''' <summary>
    ''' Captcha ID read from the login page by getCapToken and sent back unchanged in doLogin's post
    ''' body.
    ''' </summary>
    Dim theCaptchaID As String

	''' <summary>
	''' Hidden form token read by getCapToken. It goes into the login post and is also appended to
	''' every landing URL that getLandingPage builds, so a stale token affects station selection
	''' too.
	''' </summary>
	Dim theToken As String

	''' <summary>
	''' Filled by ParseChannels with entries such as "NAME=x&amp;NUM=n$activity=...". getLandingPage
	''' turns the text after "$" into a query string. The trailing "|" that ParseChannels writes
	''' leaves an empty last entry.
	''' </summary>
	Dim theStreamArray As Array

	''' <summary>
	''' Ends with a line break so it can be appended after other header lines in the single header
	''' string passed to Navigate, as doLogin does with cHeader.
	''' </summary>
	Dim uaHeader As String = "User-Agent: Mozilla/5.0 (X11; U; Linux i686; en-US; rv:1.8.1.12) Gecko/20080208 Fedora/2.0.0.12-1 Firefox/2.0.0.12" & vbNewLine
	''' <summary>
	''' Returns the MD5 of the text, encoded with the system default code page, as lowercase hex.
	''' Every byte gives exactly two digits, so the result is always 32 characters long: byte 10
	''' becomes "0a" and byte 171 becomes "ab".
	''' </summary>
	Function GenerateHash(ByVal SourceText As String) As String
		'Retrieve a byte array based on the source text
		Dim ByteSourceText() As Byte = System.Text.Encoding.Default.GetBytes(SourceText)
		'Instantiate an MD5 Provider object
		Dim Md5 As New System.Security.Cryptography.MD5CryptoServiceProvider()
		'Compute the hash value from the source
		Dim ByteHash() As Byte = Md5.ComputeHash(ByteSourceText)
		'And convert it to String format for return
		Dim st As New System.Text.StringBuilder(32)
		For i As Integer = 0 To ByteHash.Length - 1
			' The padding is needed because Convert.ToString(byte, 16) gives only one digit for
			' values below 16.
			If ByteHash(i) < 16 Then
				st.Append("0")
			End If
			st.Append(Convert.ToString(ByteHash(i), 16))
		Next
		Return st.ToString
	End Function

	''' <summary>
	''' Returns the trimmed src of the first img in the current document whose src contains the
	''' given fragment, taken in document order. Returns Nothing when no img matches, and also on
	''' any error, without showing a message.
	''' </summary>
	Private Function FindHTMLImg(ByVal searchSrcString As String) As String

		Try
			For Each hTag As HtmlElement In Browser.WebBrowserForm.Document.GetElementsByTagName("img")
				If hTag.GetAttribute("src").Contains(searchSrcString) Then
					Return hTag.GetAttribute("src").Trim
				End If
			Next
			Return Nothing
		Catch ex As Exception
			Return Nothing
		End Try

	End Function

	''' <summary>
	''' Matches input elements by substring of their name, so "token" would also match any longer
	''' name that contains it. The first match in document order wins. Returns Nothing when nothing
	''' matches; on an exception it shows a message box and also returns Nothing.
	''' </summary>
	Private Function FindFormValue(ByVal formInputName As String) As String

		Try
			For Each hTag As HtmlElement In Browser.WebBrowserForm.Document.GetElementsByTagName("input")
				If hTag.GetAttribute("name").Contains(formInputName) Then
					Return hTag.GetAttribute("value").Trim
				End If
			Next
			Return Nothing
		Catch ex As Exception
			MessageBox.Show("Crapped out finding form value!" & vbNewLine & "Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return Nothing
		End Try

	End Function

	''' <summary>
	''' Returns 0 on success and 1 on error, the convention used by the other steps. Each option
	''' value is expected as "category|genre|stream". For example, "music|rock|classicrewind"
	''' becomes an entry ending in
	''' "$activity=selectStream&amp;category=music&amp;genre=rock&amp;stream=classicrewind".
	''' </summary>
	Private Function ParseChannels() As Integer

		Dim myTempString As String = Nothing

		Try
			For Each hTag As HtmlElement In Browser.WebBrowserForm.Document.GetElementsByTagName("option")
				' Options whose "input" attribute equals "none" are skipped.
				If Not hTag.GetAttribute("input").Equals("none") Then

					Dim myChanName As String = hTag.InnerText.Trim
					Dim aChannelString As Array = Split(hTag.GetAttribute("value"), "|")

					' Options with fewer than three "|" parts are dropped completely: they are
					' neither shown in the combo box nor stored.
					If aChannelString.Length > 2 Then

						' getStationInfo returns the fields joined in XML child order. The second
						' field is therefore the channel number when channelsortnumber directly
						' follows station_name in the file.
						Dim aStreamData As Array = Split(getStationInfo(aChannelString(2)), "|")

						If aStreamData.Length > 2 Then
							' The two display forms, "Name (12)" and "12 - Name", are taken apart
							' again by getStationName, so both places must change together.
							If My.Settings.sinetSortByName Then
								Main.ComboStreamBox.Items.Add(myChanName & " (" & aStreamData(1) & ")")
							Else
								Main.ComboStreamBox.Items.Add(aStreamData(1) & " - " & myChanName)
							End If

							' The NUM part comes before "$", so it never reaches the landing URL;
							' only the part after "$" is used by getLandingPage.
							myTempString &= "NAME=" & myChanName & "&NUM=" & aStreamData(1) & "$activity=selectStream&category=" & aChannelString(0) & "&genre=" & aChannelString(1) & "&stream=" & aChannelString(2) & "|"
						Else
							Main.ComboStreamBox.Items.Add(myChanName)
							myTempString &= "NAME=" & myChanName & "$activity=selectStream&category=" & aChannelString(0) & "&genre=" & aChannelString(1) & "&stream=" & aChannelString(2) & "|"
						End If
					End If

				End If
			Next

			' Replaces any earlier list completely.
			theStreamArray = Split(myTempString, "|")
			Return 0

		Catch ex As Exception
			MessageBox.Show("Crapped out finding form value!" & vbNewLine & "Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return 1
		End Try

	End Function

	''' <summary>
	''' Must run on the loaded login page. It stores the token and captcha ID for doLogin, shows the
	''' captcha image in CaptchaDialog and puts focus in the code box so the code can be typed at
	''' once.
	''' </summary>
	Private Function getCapToken() As String
		Try
			theToken = FindFormValue("token")
			theCaptchaID = FindFormValue("captchaID")
			CaptchaDialog.CaptchaBox.ImageLocation = FindHTMLImg("/mp/captcha/image/")
			CaptchaDialog.TextBoxCaptchaCode.Focus()
			Return (0)
		Catch ex As Exception
			MessageBox.Show("Crapped out getting Captcha and login token!" & vbNewLine & "Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		End Try
	End Function

	''' <summary>
	''' Returns 0 on success and 1 on failure. "login" loads the login page and gathers the token
	''' and captcha; "getstreams" hands the URL to getStreams; any other value just navigates to the
	''' URL and checks the page for error text.
	''' </summary>
	Public Function getURL(ByVal url As String, Optional ByVal specialReason As String = Nothing, Optional ByVal headers As String = Nothing, Optional ByVal strPost As String = Nothing) As String
		Try
			If specialReason = "login" Then
				Dim theLoginPath As String = "subscriber"
				If My.Settings.sinetGuest Then
					theLoginPath = "guest"
				End If
				Browser.WebBrowserForm.Navigate(url, Nothing, Nothing, uaHeader)
				waitForBrowser(1, "login objects")
				' An error page found here stops the flow before getCapToken tries to read fields
				' that would not be on the page.
				If checkBadMsg() Then
					Return (1)
				End If
				If getCapToken() <> 0 Then
					Return (1)
				End If
				Return (0)
			ElseIf specialReason = "getstreams" Then
				If getStreams(url) Then
					Return (1)
				End If
				Return (0)
			Else
				Browser.WebBrowserForm.Navigate(url, Nothing, Nothing, uaHeader)
				waitForBrowser(1, "something")
				If checkBadMsg() Then
					Return (1)
				End If
				Return (0)
			End If
		Catch ex As Exception
			MessageBox.Show("ERROR! I could not get URL: " & url & vbNewLine & " Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		End Try

	End Function

	''' <summary>
	''' Must follow a "login" getURL call, which fills theToken and theCaptchaID, and must follow
	''' entry of Main.captchaCode. Guest accounts post to the "guest" path and use the field name
	''' encryptedPassword; all other accounts use "subscriber" and password.
	''' </summary>
	Public Function doLogin() As String

		Try
			Dim theLoginPath As String = "subscriber"
			Dim thePasswordType As String = "password"
			If My.Settings.sinetGuest Then
				theLoginPath = "guest"
				thePasswordType = "encryptedPassword"
			End If
			' Only the username and password are URL-encoded. The token, captcha ID and captcha
			' response are inserted exactly as they are.
			Dim postData As Byte() = System.Text.Encoding.ASCII.GetBytes("activity=login&type=" & theLoginPath & "&token=" & theToken & "&username=" & System.Net.WebUtility.UrlEncode(My.Settings.sinetUser) & _
			"&" & thePasswordType & "=" & System.Net.WebUtility.UrlEncode(My.Settings.sinetPass) & "&captchaID=" & theCaptchaID & "&captcha_response=" & Main.captchaCode & "&loginForm=" & theLoginPath)
			Dim cHeader As String = "Content-Type: application/x-www-form-urlencoded" & vbNewLine & "Referer: " & Main.theCountryURL & vbNewLine
			If Not postData.Length > 0 Then
				Return (1)
			Else
				' The Referer and form content type go in the same header string as the user
				' agent. Each header line ends with a line break.
				Browser.WebBrowserForm.Navigate(Main.theCountryURL & "Login/" & theLoginPath, Nothing, postData, cHeader & uaHeader)
				waitForBrowser(2, "login process")
				' The "login" scope also treats a returned page that still shows a captcha image
				' as a failed login.
				If checkBadMsg("login") Then
					Return (1)
				End If
				Return (0)
			End If
		Catch ex As Exception
			MessageBox.Show("Crapped out trying to login!" & vbNewLine & "Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		End Try

	End Function

	''' <summary>
	''' Returns 0 when the station list is loaded and 1 otherwise. It keeps reloading the URL and
	''' then its "?activity=minimize" form until the page contains the small-player marker. The loop
	''' ends early only when checkBadMsg recognises an error page.
	''' </summary>
	Public Function getStreams(ByVal url As String) As Integer
		Try
			writeLog(3, "Navigating to the small player...", False)
			waitForBrowser(5, "small player")
			writeLog(4, "done.", True)
			Do Until Browser.WebBrowserForm.DocumentText.Contains("var playerType = ""small""")
				getURL(url)
				waitForBrowser(1)
				Browser.WebBrowserForm.Navigate(url & "?activity=minimize", Nothing, Nothing, uaHeader)
				waitForBrowser(2, "stations")
				If checkBadMsg() Then
					Return (1)
				End If
			Loop
			writeLog(5, "done.", True)
			writeLog(3, "Parsing stations...", False)
			' The selection is cleared before the items, so no selection stays pointing at an item
			' that has been removed.
			If Main.ComboStreamBox.Items.Count > 0 Then
				Main.ComboStreamBox.SelectedItem = Nothing
				Main.ComboStreamBox.Items.Clear()
			End If
			' A nonzero result from ParseChannels counts as True here, so the combo box stays
			' disabled when parsing fails.
			If ParseChannels() Then
				Return (1)
			Else
				Main.ComboStreamBox.Enabled = True
				' Sorting uses the display text, so the list is ordered by name or by number,
				' depending on sinetSortByName.
				Main.ComboStreamBox.Sorted = True
				Main.ComboStreamBox.Focus()
				Main.LabelComboOverLay.Visible = True
				writeLog(5, "done!", True)
				Return (0)
			End If
		Catch ex As Exception
			MessageBox.Show("Crapped out trying to getStreams!" & vbNewLine & "Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		End Try

	End Function

	Public Function getLandingPage(ByVal url As String, ByVal streamName As String) As String

		Try
			For Each myTempString As String In theStreamArray
				' Matching is by substring, so the first entry whose text contains the name wins,
				' even when that name is only part of a longer station name.
				If myTempString.Contains(streamName) Then
					Return (url & "?" & myTempString.Substring(myTempString.IndexOf("$") + 1, myTempString.Length - (myTempString.IndexOf("$") + 1)) & "&token=" & theToken & "")
				End If
			Next
		Catch e As Exception
			writeLog(1, "Can't get landing page: " & e.Message, False)
		End Try

		Return Nothing

	End Function

	Public Function getStreamDetails(ByVal url As String, ByVal station As String) As Integer

		Dim theStreamASX As String = Nothing

		waitForBrowser()

		Try
			For Each hTag As HtmlElement In Browser.WebBrowserForm.Document.GetElementsByTagName("EMBED")
				If hTag.GetAttribute("SRC").StartsWith("http://") Then
					theStreamASX = hTag.GetAttribute("SRC").Trim
					Exit For
				End If
			Next
			' getStationInfo applies getKey again. This changes nothing, because none of getKey's
			' mapped results is itself one of the special names it maps.
			Dim aStationInfo As Array = Split(getStationInfo(getKey(station)), "|")
			If aStationInfo.Length > 2 Then
				Main.TextBoxStationInfo.Text = aStationInfo(2)
				Main.StreamImage.ImageLocation = aStationInfo(4)
			Else
				Main.StreamImage.ImageLocation = Nothing
				Main.TextBoxStationInfo.Text = "Stream " & station & " not found in local XML?"
			End If
			' Goes back to the minimized player page while playback is being set up.
			Browser.WebBrowserForm.Navigate(url & "?activity=minimize", Nothing, Nothing, uaHeader)
		Catch ex As Exception
			MessageBox.Show("Crapped out finding stream ASX!" & vbNewLine & "Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		End Try

		' Without an EMBED address the player is never started and 1 is returned.
		If Not theStreamASX = Nothing Then
			Return initializePlayer(theStreamASX)
		Else
			Return 1
		End If

	End Function

	''' <summary>
	''' Enables the playback controls and then starts the stream. On .NET it uses the Windows Media
	''' Player control: it stops first so the new URL starts fresh, and it sets the volume after
	''' play. Under Mono it sends the address to mplayer instead. Both paths end by refreshing the
	''' button style and captions with iconifyPlayer.
	''' </summary>
	Private Function initializePlayer(ByVal streamASX As String) As Integer

		Try
			Main.ButtonStop.Enabled = True
			Main.ButtonMute.Enabled = True
			Main.TrackBarVolume.Enabled = True
			Main.TrackBarVolume.Value = My.Settings.sinetVolumeLevel
			Main.StopControlsContextMenuItem.Enabled = True
			Main.MuteControlsContextMenuItem.Enabled = True
			If Not IsRunningOnMono() Then
				writeLog(4, "Starting WMP...", False)
				Main.AxWindowsMediaPlayer1.Ctlcontrols.stop()
				Main.AxWindowsMediaPlayer1.settings.mute = False
				Main.AxWindowsMediaPlayer1.URL = streamASX
				Main.AxWindowsMediaPlayer1.Ctlcontrols.play()
				Main.AxWindowsMediaPlayer1.settings.volume = My.Settings.sinetVolumeLevel
				writeLog(5, "started.", True)
			Else
				writeLog(5, "Running in Mono, no ActiveX support!", True)
				' Under Mono an external mplayer is started only once per session, tracked by
				' mplayerOpen. It stays open (-idle) and takes each stream, Stop and Mute on its
				' standard input; AxWindowsMediaPlayer1 keeps the URL and play state for the buttons.
				If Main.mplayerOpen = False Then
					Dim myMPlayerParms As String = "-slave -idle -really-quiet -nojoystick -nolirc -user-agent NSPlayer -nomouseinput -ao esd,alsa,oss -prefer-ipv4 -cache 32"
					Dim mystartmp As Process = New Process
					mystartmp.StartInfo.FileName = "/usr/bin/mplayer"
					mystartmp.StartInfo.Arguments = myMPlayerParms
					mystartmp.StartInfo.UseShellExecute = False
					mystartmp.StartInfo.RedirectStandardInput = True
					mystartmp.Start()
					Main.mplayer = mystartmp
					Main.mplayerOpen = True
				End If
				Main.AxWindowsMediaPlayer1.URL = streamASX
				Main.AxWindowsMediaPlayer1.Ctlcontrols.play()
				Main.mplayerCommand("loadlist """ & streamASX & """")
			End If
			iconifyPlayer()
			Return (0)
		Catch ex As Exception
			MessageBox.Show("Crapped out playing stream!" & vbNewLine & "Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		End Try
	End Function

	''' <summary>
	''' Each of the `times` rounds spins until the browser reports Complete. DoEvents keeps the UI
	''' and the browser processing messages during the wait. A second round returns at once if the
	''' page is still complete, so extra rounds do not wait for a second page load.
	''' </summary>
	Private Function waitForBrowser(Optional ByVal times As Integer = 1, Optional ByVal textString As String = Nothing) As Integer

		Try
			Dim theCountInteger As Integer = 0

			While times > theCountInteger
				While Not Browser.WebBrowserForm.ReadyState = WebBrowserReadyState.Complete
					Main.ToolStripStatusLabel1.Text = "Loading..." & textString
					System.Windows.Forms.Application.DoEvents()
				End While
				theCountInteger = theCountInteger + 1
			End While
			Main.ToolStripStatusLabel1.Text = "Loading..." & textString & " completed."
			Return (0)
		Catch ex As Exception
			MessageBox.Show("Crapped out waiting for browser!" & vbNewLine & "Error: " & ex.Message, "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		End Try
	End Function

	''' <summary>
	''' Returns 1 after telling the user about the first known error phrase found in the lowercased
	''' page text, and 0 otherwise. Because the tests run in order and the first match returns, a
	''' page with several phrases reports only the earliest one in the list.
	''' </summary>
	Private Function checkBadMsg(Optional ByVal scope As String = Nothing) As Integer

		Dim myDoc As String = Browser.WebBrowserForm.DocumentText.ToLower

		If scope = "login" Then
			If myDoc.Length > 0 = myDoc.Contains("/mp/captcha/image/") Then
				MessageBox.Show("Error detected, log-in failed without error? Click OK to see details.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Browser.Visible = True
				Main.ShowBrowserToolStripMenuItem.Checked = True
				Return (1)
			End If
		End If

		If myDoc.Length > 0 = myDoc.Contains("the entered text does not match") Then
			MessageBox.Show("You entered a bad captcha code, try again.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("sorry an error has occurred") Then
			MessageBox.Show("Generic error message, try again.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("password or username error") Then
			MessageBox.Show("You entered a bad username or password, try again.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("please enter a password") Then
			MessageBox.Show("You failed to enter a password, set one and try again.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("please enter a username") Then
			MessageBox.Show("You failed to enter a username, set one and try again.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("please check username and password") Then
			MessageBox.Show("Your username or password failed.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("unsuccessful login") Then
			MessageBox.Show("Your log-in failed for some unknown reason.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("logged in too many times today") Then
			MessageBox.Show("You have exceeded your max daily log-ins. Try using the stop or mute buttons instead of closing SiNet.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("/mp/i/unavailable/") Then
			MessageBox.Show("Error detected, but I don't recognise it, click OK to see details.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Browser.Visible = True
			Main.ShowBrowserToolStripMenuItem.Checked = True
			Return (1)
		ElseIf myDoc.Length > 0 = myDoc.Contains("<body class=""logout""") Then
			MessageBox.Show("You appear to have been logged out, click OK to see details.", "- SiNet Error -", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Browser.Visible = True
			Main.ShowBrowserToolStripMenuItem.Checked = True
			Return (1)
		End If
		Return (0)
	End Function

	''' <summary>
	''' Levels 1 to 4 add a prefix; level 5 and any other value add none. newLine True adds a line
	''' break. For example, writeLog(3, "Parsing stations...", False) followed by writeLog(5,
	''' "done!", True) produces the single line "DEBUG: Parsing stations...done!".
	''' </summary>
	Public Function writeLog(ByVal errLevel As Integer, ByVal message As String, ByVal newLine As String) As Integer

		Dim myLogString As String = Nothing

		Select Case errLevel
			Case 1 ' Fatal
				myLogString = "FATAL: "
			Case 2 ' Warn
				myLogString = "WARN: "
			Case 3 ' Debug
				myLogString = "DEBUG: "
			Case 4 ' Info
				myLogString = "INFO: "
			Case 5 ' log
				myLogString = Nothing
		End Select

		If newLine Then
			newLine = vbNewLine
		Else
			newLine = ""
		End If

		AppLogForm.TextBoxWebInfo.AppendText(myLogString & message & newLine)

		Return (0)
	End Function

	''' <summary>
	''' Returns True only when a response comes back from the public Google home page; any exception
	''' from the request gives False.
	''' </summary>
	Public Function IsConnectionAvailable() As Boolean

		Dim objRequest As System.Net.WebRequest
		Dim objResponse As System.Net.WebResponse
		Dim objURL As New System.Uri("http://www.google.com/")

		objRequest = System.Net.WebRequest.Create(objURL)
		Try
			objResponse = objRequest.GetResponse()
			objResponse.Close()
			objRequest = Nothing
			Return True
		Catch ex As Exception
			objRequest = Nothing
			Return False
		End Try
	End Function

	''' <summary>
	''' Reads station_info.xml next to the executable. It returns the channel's child values joined
	''' with "|" in file order, restarting at station_name: normally name, number, description, url,
	''' logo, youwillhear. Returns an empty string when the file is missing and Nothing when no
	''' channel matches. Split then yields fewer than three parts in either case, which is what
	''' callers test for.
	''' </summary>
	Public Function getStationInfo(ByVal station As String) As String

		Dim stationDatas As String = Nothing
		Dim stationInfoXML as String = System.Windows.Forms.Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "station_info.xml"

		If System.IO.File.Exists(stationInfoXML) = False Then
			Return (System.String.Empty)
		End If

		Dim doc = New XmlDocument

		doc.Load(stationInfoXML)
		' Only channels flagged sirflag="Yes" are matched. The key is normalised with getKey
		' before it is put into the XPath.
		Dim nodes As XmlNodeList = doc.SelectNodes("/lineup/category/genre/channel[@key=""" & getKey(station) & """ and @sirflag=""Yes""]/*")
		For Each chan_node As XmlNode In nodes
			If chan_node.Name.Equals("station_name") Then
				stationDatas = chan_node.InnerText
			ElseIf chan_node.Name.Equals("channelsortnumber") Then
				stationDatas &= "|" & chan_node.InnerText
			ElseIf chan_node.Name.Equals("description") Then
				stationDatas &= "|" & chan_node.InnerText
			ElseIf chan_node.Name.Equals("url") Then
				stationDatas &= "|" & chan_node.InnerText
			ElseIf chan_node.Name.Equals("logo") Then
				stationDatas &= "|" & chan_node.InnerText
			ElseIf chan_node.Name.Equals("youwillhear") Then
				stationDatas &= "|" & chan_node.InnerText
			End If
		Next
		Return stationDatas

	End Function

	''' <summary>
	''' Maps a station name to the key attribute used in the XML. A few names that differ from their
	''' keys are mapped explicitly; every other name is lowercased and has apostrophes, spaces,
	''' underscores and hyphens removed.
	''' </summary>
	Private Function getKey(ByVal station As String) As String

		If station.ToLower = "familynetradio" Then
			Return ("christiantalk")
		ElseIf station.ToLower = "howard100" Then
			Return ("howardstern100")
		ElseIf station.ToLower = "howard101" Then
			Return ("howardstern101")
		ElseIf station.ToLower = "thecoffeehouse" Then
			Return ("coffeehouse")
		ElseIf station.ToLower = "heart&soul" Then
			Return ("heartandsoul")
		ElseIf station.ToLower = "thegratefuldeadchannel" Then
			Return ("gratefuldead")
		ElseIf station.ToLower = "metropolitanoperaradio" Then
			Return ("metropolitanopera")
		ElseIf station.ToLower = "cosmoradio" Then
			Return ("cosmopolitanradio")
		ElseIf station.ToLower = "worldradionetwork" Then
			Return ("wrn")
		ElseIf station.ToLower = "bbcworldservicenews" Then
			Return ("bbcworld")
		ElseIf station.ToLower = "ewtnglobalcatholicnetwork" Then
			Return ("ewtnglobal")
		ElseIf station.ToLower = "lithium" Then
			Return ("90salternative")
		ElseIf station.ToLower = "iceberg95" Then
			Return ("icebergradio")
		ElseIf station.ToLower = "canadianweathernetwork" Then
			Return ("canadaweather")
		End If

		' For example, "Rock 'n' Roll" becomes "rocknroll" and "Jazz_Cafe-2" becomes "jazzcafe2".
		Return (station.Replace("'", "").Replace(" ", "").Replace("_", "").Replace("-", "").ToLower)

	End Function

	''' <summary>
	''' Searches the MP3 catalogue by artist and title keywords. On an exact artist match it sets
	''' Main.buyMP3 and the link text with the price; otherwise it falls back to a web search link
	''' built from the same keywords. It returns 1 only when both inputs are empty, and 0 otherwise.
	''' </summary>
	Public Function getAmazonMP3Download(ByVal artist As String, ByVal title As String) As Integer

		If artist.Length <= 0 And title.Length <= 0 Then
			Return (1)
		End If

		Dim amazonArtist As String = artist.ToLower
		Dim amazonTitle As String = title.ToLower

		' Trims bracketed parts, featured artists and similar additions before the search, and
		' changes both strings in place.
		fixSongData(amazonArtist, amazonTitle)

		Dim ErrorInteger As Integer = 0
		Dim webServiceToCall As String
		Dim ServiceName As String = "AWSECommerceService"

		Dim ServiceVersion As String = "2008-04-07"
		Dim OperationName As String = "ItemSearch"
		Dim SubscriptionId As String = "YOUR_AWS_ACCESS_KEY_ID"
		Dim AssociateTag As String = "YOUR_ASSOCIATE_TAG"
		Dim Keywords As String = Nothing

		'*** Assign the Keywords ***

		Keywords = System.Net.WebUtility.UrlEncode(amazonArtist.ToLower) & "+" & System.Net.WebUtility.UrlEncode(amazonTitle.ToLower)

		'*** Define the request ***
		webServiceToCall = "http://ecs.amazonaws.com/onca/xml?Service=" & ServiceName _
		& "&Version=" & ServiceVersion _
		& "&Operation=" & OperationName _
		& "&ContentType=text%2Fxml&SubscriptionId=" & SubscriptionId _
		& "&AssociateTag=" & AssociateTag _
		& "&SearchIndex=MP3Downloads" & "&ResponseGroup=Small,ItemAttributes,OfferSummary" _
		& "&Keywords=" & Keywords

		Try
			'*** Catch and display any errors that might have occured
			'*** Send the request and store the result in an XmlDocument ***
			Dim doc As XmlDocument = New XmlDocument
			' The response is fetched and parsed in one call; any network or parse error goes to
			' the Catch below, which sets up the search link.
			doc.Load(webServiceToCall)

			Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(doc.NameTable)
			nsmgr.AddNamespace("a", "http://webservices.amazon.com/AWSECommerceService/" & ServiceVersion)

			Dim nodes As XmlNodeList = doc.SelectNodes("//a:Items/*", nsmgr)
			Dim AmazonMP3Found As Boolean = False

			For Each node As XmlNode In nodes
				'*** No exact artist/title match found.
				If node.InnerText.ToLower.Equals("we did not find any matches for your request.") Then
					Exit For
				End If
				' The Request echo element under Items also contains the keywords, so it is
				' excluded from matching.
				If fixQuirks(node.InnerText).Contains(fixQuirks(amazonTitle)) And Not node.Name.Equals("Request") Then
					'*** Found something... be it right or wrong
					If fixQuirks(node.Item("ItemAttributes").Item("Creator").InnerText).Equals(fixQuirks(amazonArtist)) Then
						AmazonMP3Found = True
						Main.buyMP3 = node.Item("DetailPageURL").InnerText
						Dim myPrice = node.Item("OfferSummary").Item("LowestNewPrice").Item("Amount").InnerText
						'this is a hack !
						If myPrice.Length = 2 Then myPrice = "0" & myPrice
						' Amounts come in cents, so a decimal point goes before the last two
						' digits: "1399" gives "$13.99", and "99" is first padded to "099" to give
						' "$0.99".
						Main.LinkLabelBuyMP3.Text = "Buy The MP3 $" & myPrice.Insert(myPrice.Length - 2, ".") & "!!"
					End If
				End If
			Next

			'*** setup the google spidey! :P
			If AmazonMP3Found = False Then
				' Shown whenever no item's creator matched the artist exactly, including when the
				' service reported no matches.
				Main.LinkLabelBuyMP3.Text = "Locate This Song.."
				Main.buyMP3 = "http://www.google.com/cse?cx=partner-pub-0000000000000000%3AYOUR_CSE_ID&q=" & Keywords & "&sa=Search"
			End If

		Catch ex As Exception
			writeLog(4, "getMP3URL error: " & ex.Message & " | " & ex.StackTrace, True)
			Main.LinkLabelBuyMP3.Text = "Locate This Song.."
			Main.buyMP3 = "http://www.google.com/cse?cx=partner-pub-0000000000000000%3AYOUR_CSE_ID&q=" & Keywords & "&sa=Search"
		End Try

		Return (ErrorInteger)
	End Function

	''' <summary>
	''' Searches music items by artist and fills the album panel from the first item whose text
	''' contains the title and whose artist matches exactly. Returns 0 on success, 1 when nothing
	''' usable was found, and 5 when the service reports no matches. After a failure it retries once
	''' with a shortened artist or title.
	''' </summary>
	Public Function getAmazonAlbumCover(ByVal artist As String, ByVal title As String) As Integer

		If artist.Length <= 0 And title.Length <= 0 Then
			Return (1)
		End If

		Dim amazonArtist As String = artist.ToLower
		Dim amazonTitle As String = title.ToLower

		fixSongData(amazonArtist, amazonTitle)

		Dim ErrorInteger As Integer = 0
		Dim canTryAgain As Boolean = True
		Dim webServiceToCall As String
		Dim ServiceName As String = "AWSECommerceService"

		Dim ServiceVersion As String = "2008-04-07"
		Dim OperationName As String = "ItemSearch"
		Dim SubscriptionId As String = "YOUR_AWS_ACCESS_KEY_ID"
		Dim AssociateTag As String = "YOUR_ASSOCIATE_TAG"

		'*** Define the request ***
TRYAGAIN:	webServiceToCall = "http://ecs.amazonaws.com/onca/xml?Service=" & ServiceName _
		& "&Version=" & ServiceVersion _
		& "&Operation=" & OperationName _
		& "&ContentType=text%2Fxml&SubscriptionId=" & SubscriptionId _
		& "&AssociateTag=" & AssociateTag _
		& "&SearchIndex=Music" & "&Artist=" & System.Net.WebUtility.UrlEncode(amazonArtist) _
		& "&ResponseGroup=Images,Small,Tracks,ItemAttributes,Offers"

		'*** Send the request and store the result in an XmlDocument ***
		Dim doc As XmlDocument = New XmlDocument
		' Loading sits outside the Try, so a failed request propagates to the caller instead of
		' being reported through noResults.
		doc.Load(webServiceToCall)

		Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(doc.NameTable)
		nsmgr.AddNamespace("a", "http://webservices.amazon.com/AWSECommerceService/" & ServiceVersion)

		Dim nodes As XmlNodeList = doc.SelectNodes("//a:Items/*", nsmgr)

		For Each node As XmlNode In nodes

			Try
				'*** No exact artist/title match found.
				If node.InnerText.Equals("We did not find any matches for your request.") Then
					' Returning here skips both the retry and the removal of the temporary image
					' file below.
					Return (5)
				End If
				' Items that do not match leave ErrorInteger at 1 and update the "no results"
				' label, but the loop goes on, so a later item can still succeed and reset it to
				' 0.
				If fixQuirks(node.InnerText).Contains(fixQuirks(amazonTitle)) Then
					If fixQuirks(node.Item("ItemAttributes").Item("Artist").InnerText).Equals(fixQuirks(amazonArtist)) Then
						Main.LabelNoArt.SendToBack()
						Main.LabelNoArt.Visible = False
						doSeeAlbumInfo(True)
						Main.ListBoxTracks.Items.Clear()

						' Here we set the album art, if running under mono deal with jpeg.
						If IsRunningOnMono() Then
							' Under Mono the cover is downloaded to aac.jpg in the working
							' directory and loaded as a Bitmap. Any earlier copy is deleted first
							' so the download can write the file.
							If System.IO.File.Exists("aac.jpg") = True Then
								System.IO.File.Delete("aac.jpg")
							End If
							My.Computer.Network.DownloadFile(node.Item("MediumImage").Item("URL").InnerText, "aac.jpg")
							If (System.IO.File.Exists("aac.jpg")) Then
								Main.PictureBoxAlbumArt.Image = New Bitmap("aac.jpg")
							Else
								Main.PictureBoxAlbumArt.Image = Nothing
							End If
						Else
							Main.PictureBoxAlbumArt.ImageLocation = node.Item("MediumImage").Item("URL").InnerText
						End If

						Main.PictureBoxAlbumArt.Width = node.Item("MediumImage").Item("Width").InnerText
						Main.PictureBoxAlbumArt.Height = node.Item("MediumImage").Item("Height").InnerText

						Dim myPrice = node.Item("Offers").Item("Offer").Item("OfferListing").Item("Price").Item("Amount").InnerText

						Main.LinkLabelBuy.Text = node.Item("ItemAttributes").Item("Title").InnerText

						' The album price uses the same cents-to-decimal conversion as the MP3
						' price, but without padding a two-digit amount.
						Main.ToolTipForAlbumData.SetToolTip(Main.LinkLabelBuy, "Buy This Album $" & myPrice.Insert(myPrice.Length - 2, ".") & "!!")
						Main.ToolTipForAlbumData.SetToolTip(Main.PictureBoxAlbumArt, "Buy This Album $" & myPrice.Insert(myPrice.Length - 2, ".") & "!!")
						Main.LinkLabelBuy.Refresh()
						Main.buyURL = node.Item("DetailPageURL").InnerText

						' Passes names that fixSongData has already adjusted; they are adjusted
						' again inside, which makes no further difference.
						getAmazonMP3Download(amazonArtist, amazonTitle)
						Dim myDate As String = node.Item("ItemAttributes").Item("ReleaseDate").InnerText
						Dim dateConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(DateTime))
						' The release date text is parsed with the DateTime type converter, and
						' any parse failure falls into this item's Catch.
						Dim dt As DateTime = dateConverter.ConvertFrom(myDate)
						Main.LabelReleaseDate.Text = "Released: " & MonthName(dt.Month) & " " & dt.Day & ", " & dt.Year

						Dim songData As XmlNodeList = node.ChildNodes
						Dim trackNames As String = Nothing
						Dim listBoxCount As Integer = 1

						For Each output As XmlNode In songData
							If output.Name.Equals("Tracks") Then
								' Tracks are numbered from 1 across the first Disc. The list shows
								' at most 23 characters of each name plus "...", while the tooltip
								' text keeps the full names.
								For Each discTitle As XmlNode In output.Item("Disc").ChildNodes
									trackNames &= listBoxCount & ") " & discTitle.InnerText & vbNewLine
									Dim trackName As String = ""
									If discTitle.InnerText.Length > 23 Then
										trackName = discTitle.InnerText.Substring(0, 23) & "..."
									Else
										trackName = discTitle.InnerText
									End If
									Main.ListBoxTracks.Items.Add(listBoxCount & ") " & trackName)
									' Each track whose name starts with the title moves the
									' selection, so if several match, the last one stays selected.
									If fixQuirks(discTitle.InnerText).StartsWith(fixQuirks(amazonTitle)) Then
										Main.ListBoxTracks.SelectedIndex = listBoxCount - 1
									End If
									listBoxCount = listBoxCount + 1
								Next
							End If
						Next

						doPanelScroller()
						doTrackCheck()

						' The tooltip is cut to 63 characters, which can break it mid-name.
						If trackNames IsNot Nothing AndAlso trackNames.Length > 63 Then
							trackNames = trackNames.Substring(0, 63)
						End If
						Main.ToolTipStation.SetToolTip(Main.ListBoxTracks, trackNames)

						ErrorInteger = 0
						Exit For
					Else
						noResults("Sorry, couldn't locate an exact artist match for the title.")
						ErrorInteger = 1
						Continue For
					End If
				Else
					noResults("Sorry, couldn't locate the title information.")
					ErrorInteger = 1
				End If
			Catch ex As Exception
				noResults("Sorry, I was busy catching an error.")
				writeLog(5, "AMAZON INFO ERROR: " & ex.Message & " | " & ex.StackTrace, True)
				ErrorInteger = 1
			End Try
		Next

		'*** try to shorten the artist/title and try again ***
		If ErrorInteger = 1 And canTryAgain = True Then
			' Only one retry is made. It first cuts the artist at " and " ("simon and sons"
			' becomes "simon"); otherwise, if the no-art label is showing, it cuts the title at
			' its last space.
			If amazonArtist.Contains(" and ") Then
				amazonArtist = amazonArtist.Substring(0, amazonArtist.IndexOf(" and "))
				canTryAgain = False
				GoTo TRYAGAIN
			ElseIf Main.LabelNoArt.Visible = True And amazonTitle.Contains(" ") = True Then
				amazonTitle = amazonTitle.Substring(0, amazonTitle.LastIndexOf(" ") - 1)
				canTryAgain = False
				GoTo TRYAGAIN
			Else
				canTryAgain = False
			End If
		End If

		' Removes the temporary cover image once the lookup is finished.
		If IsRunningOnMono() Then
			If System.IO.File.Exists("aac.jpg") = True Then
				System.IO.File.Delete("aac.jpg")
			End If
		End If

		Return (ErrorInteger)

	End Function

	''' <summary>
	''' Normalises text for loose matching by lowercasing, dropping punctuation, turning "-" into a
	''' space and "&amp;" into "and", and removing "the" wherever it appears, even inside words. For
	''' example, "Rock &amp; Roll" becomes "rock and roll", and "other" becomes "or".
	''' </summary>
	Private Function fixQuirks(ByVal input As String) As String
		'*** fix how stations sometimes mis-spell words. ***
		input = input.ToLower
		Return input.Replace(",", "").Replace("-", " ").Replace("'", "").Replace(":", "").Replace("&", "and").Replace("the", "").Replace(".", "").Replace(ChrW(&H92).ToString(), "").ToLower
	End Function

	''' <summary>
	''' Cuts a "(" or "[" suffix together with the character before it, so "artist (live)" becomes
	''' "artist". An artist that starts with "(" is left alone. A title that starts with "(" makes
	''' Substring throw; the error is logged, and any earlier cuts stay in place.
	''' </summary>
	Private Sub fixSongData(ByRef amazonArtist As String, ByRef amazonTitle As String)
		'*** fix how stations sometimes mis-spell words. ***
		Try
			If amazonArtist.Contains("(") And Not amazonArtist.StartsWith("(") Then
				amazonArtist = amazonArtist.Substring(0, amazonArtist.IndexOf("(") - 1).Trim()
			End If

			If amazonTitle.Contains("(") Then
				amazonTitle = amazonTitle.Substring(0, amazonTitle.IndexOf("(") - 1).Trim()
			End If

			If amazonTitle.Contains("[") Then
				amazonTitle = amazonTitle.Substring(0, amazonTitle.IndexOf("[") - 1).Trim()
			End If

			' "ac/dc" is kept as it is, because in that name the slash belongs to the artist's
			' name and does not separate two artists.
			If amazonArtist.Contains("/") And Not amazonArtist.ToLower.Equals("ac/dc") Then
				amazonArtist = amazonArtist.Substring(0, amazonArtist.IndexOf("/") - 2).Trim()
			End If

			If amazonTitle.Contains("/") Then
				amazonTitle = amazonTitle.Substring(0, amazonTitle.IndexOf("/") - 1).Trim()
			End If

			If amazonArtist.Contains("ft.") Then
				amazonArtist = amazonArtist.Substring(0, amazonArtist.IndexOf("ft.") - 1).Trim()
			End If

			If amazonArtist.Contains("w/") Then
				amazonArtist = amazonArtist.Substring(0, amazonArtist.IndexOf("w/") - 1).Trim()
			End If

			If amazonArtist.Contains("f/") Then
				amazonArtist = amazonArtist.Substring(0, amazonArtist.IndexOf("f/") - 1).Trim()
			End If
		Catch ex As Exception
			writeLog(4, "Error fixing song data: " & ex.Message, True)
		End Try
	End Sub

	''' <summary>
	''' More than 12 tracks brings up the scroll-arrow panel 20 pixels below the album table; its
	''' arrow images get white made transparent.
	''' </summary>
	Private Sub doPanelScroller()
		'*** scrolling begone! ***
		If Main.ListBoxTracks.Items.Count > 12 Then
			Main.PanelBadBadBadFixMeASAP.Visible = True
			Main.PanelBadBadBadFixMeASAP.Location = New Point(Main.PanelBadBadBadFixMeASAP.Location.X, Main.TableLayoutPanel1.Location.Y + 20)
			makeTransparent(Main.PictureBoxScrollUp)
			makeTransparent(Main.PictureBoxScrollDown)
			Main.PanelBadBadBadFixMeASAP.BringToFront()
		Else
			Main.PanelBadBadBadFixMeASAP.Visible = False
			Main.PanelBadBadBadFixMeASAP.SendToBack()
		End If
	End Sub

	''' <summary>
	''' Called after the track list is filled, so an album without Tracks data still shows a
	''' placeholder line.
	''' </summary>
	Private Sub doTrackCheck()
		'*** make sure list box isn't empty.
		If Main.ListBoxTracks.Items.Count < 1 Then
			Main.ListBoxTracks.Items.Add("No Track Listing Available")
		End If
	End Sub

	''' <summary>
	''' Hides the album panel. If sinetMoreInfo is set, the message is shown 75 pixels below the
	''' album table; otherwise nothing is shown. The status strip is then brought to the front so
	''' the label cannot cover it.
	''' </summary>
	Public Sub noResults(ByVal showText As String)
		'*** If there is no results found ***
		doSeeAlbumInfo(False)
		If My.Settings.sinetMoreInfo Then
			Main.LabelNoArt.Text = showText
			Main.LabelNoArt.Location = New Point(Main.LabelNoArt.Location.X, Main.TableLayoutPanel1.Location.Y + 75)
			Main.LabelNoArt.BringToFront()
			Main.LabelNoArt.Visible = True
		Else
			Main.LabelNoArt.Visible = False
		End If
		Main.StatusStrip1.BringToFront()
	End Sub

	Public Sub iconifyPlayer()
		My.Settings.sinetIconPlayerButtons = False
		My.Settings.Save()
		If My.Settings.sinetIconPlayerButtons Then
			Main.ButtonStop.DataBindings.Clear()
			Main.ButtonMute.DataBindings.Clear()
			Main.ButtonStop.FlatStyle = FlatStyle.Flat
			Main.ButtonStop.BackColor = Color.Transparent
			Main.ButtonStop.FlatAppearance.MouseOverBackColor = Color.Transparent
			Main.ButtonStop.FlatAppearance.MouseDownBackColor = Color.Transparent
			Main.ButtonMute.FlatStyle = FlatStyle.Flat
			Main.ButtonMute.BackColor = Color.Transparent
			Main.ButtonMute.FlatAppearance.MouseOverBackColor = Color.Transparent
			Main.ButtonMute.FlatAppearance.MouseDownBackColor = Color.Transparent
			Main.ButtonStop.Text = Nothing
			Main.ButtonMute.Text = Nothing

			If Main.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
				Main.ButtonStop.Image = My.Resources.play24
			Else
				Main.ButtonStop.Image = My.Resources.stop24
			End If

			If Main.AxWindowsMediaPlayer1.settings.mute Then
				Main.ButtonMute.Image = My.Resources.muted24
			Else
				Main.ButtonMute.Image = My.Resources.music24
			End If

		Else
			' Existing bindings are cleared first, because adding a second binding for the same
			' property would throw. The buttons then follow the saved button colours.
			Main.ButtonStop.DataBindings.Clear()
			Main.ButtonMute.DataBindings.Clear()
			Main.ButtonStop.DataBindings.Add(New Binding("BackColor", My.Settings, "ButtonBackColor", True, DataSourceUpdateMode.OnPropertyChanged))
			Main.ButtonStop.DataBindings.Add(New Binding("ForeColor", My.Settings, "ButtonForeColor", True, DataSourceUpdateMode.OnPropertyChanged))
			Main.ButtonMute.DataBindings.Add(New Binding("BackColor", My.Settings, "ButtonBackColor", True, DataSourceUpdateMode.OnPropertyChanged))
			Main.ButtonMute.DataBindings.Add(New Binding("ForeColor", My.Settings, "ButtonForeColor", True, DataSourceUpdateMode.OnPropertyChanged))
			Main.ButtonStop.FlatStyle = FlatStyle.Standard
			Main.ButtonStop.BackColor = My.Settings.ButtonBackColor
			Main.ButtonMute.FlatStyle = FlatStyle.Standard
			Main.ButtonMute.BackColor = My.Settings.ButtonBackColor
			Main.ButtonStop.Image = Nothing
			Main.ButtonMute.Image = Nothing

			' Undefined covers the state before any stream has been loaded, so the button reads
			' Play at start-up.
			If Main.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Or Main.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsUndefined Then
				Main.ButtonStop.Text = "Play"
			Else
				Main.ButtonStop.Text = "Stop"
			End If

			If Main.AxWindowsMediaPlayer1.settings.mute Then
				Main.ButtonMute.Text = "Unmute"
			Else
				Main.ButtonMute.Text = "Mute"
			End If
			' The tray's Controls items carry the buttons' captions.
			Main.StopControlsContextMenuItem.Text = Main.ButtonStop.Text
			Main.MuteControlsContextMenuItem.Text = Main.ButtonMute.Text
		End If

	End Sub

	''' <summary>
	''' Any border style other than FixedSingle uses the form's own close, minimise and drag
	''' controls. In that case the status strip is undocked and placed by hand 2 pixels from the
	''' left and 1 pixel above the bottom edge.
	''' </summary>
	Public Sub doWinBorder()
		Main.FormBorderStyle = My.Settings.sinetWinBorder
		If Not My.Settings.sinetWinBorder = FormBorderStyle.FixedSingle Then
			Main.PictureBoxClose.Visible = True
			Main.PictureBoxDown.Visible = True
			Main.PanelDrag.Visible = True
			Main.StatusStrip1.Dock = DockStyle.None
			Main.StatusStrip1.Location = New Point(2, Main.Size.Height - Main.StatusStrip1.Size.Height - 1)
		Else
			Main.PictureBoxClose.Visible = False
			Main.PictureBoxDown.Visible = False
			Main.PanelDrag.Visible = False
			Main.StatusStrip1.Dock = DockStyle.Bottom
		End If
	End Sub

	''' <summary>
	''' Showing the album panel leaves the scroll panel to doPanelScroller; only hiding turns that
	''' panel off as well.
	''' </summary>
	Public Sub doSeeAlbumInfo(ByVal bool As Boolean)
		Main.TableLayoutPanel1.Visible = bool
		Main.ListBoxTracks.Visible = bool
		Main.PictureBoxAlbumArt.Visible = bool
		Main.LinkLabelBuy.Visible = bool
		Main.LinkLabelBuyMP3.Visible = bool
		Main.LabelReleaseDate.Visible = bool
		If Not bool Then
			Main.PanelBadBadBadFixMeASAP.Visible = bool
		End If
	End Sub

	''' <summary>
	''' Works out the collapsed and expanded window heights from the visible panels. It then sets
	''' the expanded height directly or animates towards it, with the animation always off under
	''' Mono. Optional panels count only while the login menu item is disabled and their setting is
	''' on.
	''' </summary>
	Public Sub doSetHeights(Optional ByVal doRoll As Boolean = True)

		If IsRunningOnMono() Then doRoll = False

		Dim statusBarheight As Integer = 0
		Dim toolbarHeight As Integer = 4
		Dim stationHeight As Integer = 0
		Dim songDataHeight As Integer = 0
		Dim albumDataHeight As Integer = 0
		statusBarheight = Main.StatusStrip1.Size.Height

		If My.Settings.sinetShowStationInfo And Not Main.LoginToolStripMenuItem.Enabled Then
			stationHeight = Main.PanelStationInfo.Size.Height
		End If

		If My.Settings.sinetShowSongName And Not Main.LoginToolStripMenuItem.Enabled Then
			songDataHeight = Main.PanelSongData.Size.Height
		End If

		If My.Settings.sinetMoreInfo And Not Main.LoginToolStripMenuItem.Enabled Then
			albumDataHeight = Main.TableLayoutPanel1.Size.Height
		End If

		' A FixedSingle border has a system title bar, which takes 30 pixels instead of the 4 used
		' with the custom border.
		If My.Settings.sinetWinBorder = FormBorderStyle.FixedSingle Then
			toolbarHeight = 30
		End If

		Main.minHeight = toolbarHeight + Main.MenuStrip1.Size.Height + Main.PanelMainControls.Size.Height + statusBarheight
		Main.maxHeight = Main.minHeight + stationHeight + songDataHeight + albumDataHeight

		' The combo box is enabled only after getStreams has loaded stations, so before that the
		' window stays at its minimum height.
		If Main.ComboStreamBox.Enabled Then

			Main.PanelStationInfo.Visible = My.Settings.sinetShowStationInfo
			Main.PanelSongData.Visible = My.Settings.sinetShowSongName
			Main.TableLayoutPanel1.Visible = My.Settings.sinetMoreInfo

			' Visible panels are stacked in the order station info, song data, album table, each
			' one placed directly below the one above it.
			If My.Settings.sinetShowStationInfo Then
				Main.PanelSongData.Location = New Point(Main.PanelSongData.Location.X, Main.PanelStationInfo.Location.Y + Main.PanelStationInfo.Size.Height)
			Else
				Main.PanelSongData.Location = New Point(Main.PanelSongData.Location.X, Main.PanelMainControls.Location.Y + Main.PanelMainControls.Size.Height)
			End If

			If My.Settings.sinetShowSongName Then
				Main.TableLayoutPanel1.Location = New Point(Main.TableLayoutPanel1.Location.X, Main.PanelSongData.Location.Y + Main.PanelSongData.Size.Height)
			ElseIf My.Settings.sinetShowStationInfo Then
				Main.TableLayoutPanel1.Location = New Point(Main.TableLayoutPanel1.Location.X, Main.PanelStationInfo.Location.Y + Main.PanelStationInfo.Size.Height)
			Else
				Main.TableLayoutPanel1.Location = New Point(Main.TableLayoutPanel1.Location.X, Main.PanelMainControls.Location.Y + Main.PanelMainControls.Size.Height)
			End If

			If Not Main.LoginToolStripMenuItem.Enabled Then
				If doRoll = True Then GoTo ROLLEM

				Main.Height = Main.maxHeight

				Exit Sub

' Steps by Main.rollSpeed each pass and keeps the UI responsive with DoEvents.
ROLLEM:			While Not Main.Height = Main.maxHeight
					Application.DoEvents()
					If Main.Height > Main.maxHeight Then Main.Height -= Main.rollSpeed
					If Main.Height < Main.maxHeight Then Main.Height += Main.rollSpeed
					' Stops the animation if the height goes above 550 or below the height of the
					' controls panel.
					If Main.Height > 550 Or Main.Height < Main.PanelMainControls.Height Then Exit Sub
				End While

				Exit Sub
			End If
		End If

		' Reached when no stations are loaded yet or the login menu item is enabled, so only the
		' basic controls are shown.
		Main.Height = Main.minHeight

	End Sub

	''' <summary>
	''' The station's name in an item of the station list.
	''' </summary>
	Public Function getStationName(ByVal station As String) As String
		' Removes the formatting that ParseChannels adds. "Jazz Cafe (12)" loses the "(" and the
		' space before it, giving "Jazz Cafe", and "12 - Jazz Cafe" loses everything through " -
		' ".
		If My.Settings.sinetSortByName Then
			If station.Contains("(") Then
				station = station.Substring(0, station.IndexOf("(") - 1)
			End If
		Else
			If station.Contains(" - ") Then
				' In number-first mode the "<number> - " prefix is dropped before the lookup.
				station = station.Remove(0, station.IndexOf(" - ") + 3)
			End If
		End If
		Return station
	End Function

	''' <summary>
	''' Fills the station description and logo for a station, by default the selected combo item. It
	''' does nothing while the station panel is hidden.
	''' </summary>
	Public Sub doPopulateStation(Optional ByVal station As String = Nothing)
		'*** some older code ***

		If Not Main.PanelStationInfo.Visible Then Exit Sub

		If station = Nothing Then station = Main.ComboStreamBox.SelectedItem

		If station.Length <= 1 Then Exit Sub

		station = getStationName(station)

		Dim aStationInfo As Array = Split(getStationInfo(getKey(station)), "|")

		If aStationInfo.Length > 2 Then
			Main.TextBoxStationInfo.Text = aStationInfo(2)
			If IsRunningOnMono() Then
				' Under Mono the logo comes from a local GIF named after the station: "Rock 'n'
				' Roll" becomes images/rock_n_roll.gif. White is then made transparent.
				Dim cleanName As String = aStationInfo(0).ToLower.Replace(" ", "_").Replace("'", "").Trim() & ".gif"
				Main.StreamImage.Image = New Bitmap("images" & System.IO.Path.DirectorySeparatorChar & cleanName)
				makeTransparent(Main.StreamImage)
			Else
				Main.StreamImage.ImageLocation = aStationInfo(4)
			End If
		Else
			Main.StreamImage.ImageLocation = Nothing
			Main.TextBoxStationInfo.Text = "Stream " & station & " not found in local XML?"
		End If
	End Sub

	''' <summary>
	''' Returns the text of the first child element of the first flagged channel whose
	''' channelsortnumber equals the given number. Returns an empty string when the file is missing
	''' or nothing matches.
	''' </summary>
	Public Function xmlGetStationName(ByVal channel As Integer) As String

		Dim stationInfoXML as String = System.Windows.Forms.Application.StartupPath & System.IO.Path.DirectorySeparatorChar & "station_info.xml"

		If System.IO.File.Exists(stationInfoXML) = False Then
			Return (System.String.Empty)
		End If

		Dim doc = New XmlDocument

		doc.Load(stationInfoXML)
		Dim nodes As XmlNodeList = doc.SelectNodes("/lineup/category/genre/channel/*")
		For Each chan_node As XmlNode In nodes
			' Val reads the leading number, so "12" and "12 " both match channel 12.
			If chan_node.Name.Equals("channelsortnumber") And Val(chan_node.InnerText) = channel And chan_node.ParentNode.Attributes.GetNamedItem("sirflag").InnerText = "Yes" Then
				Return chan_node.ParentNode.FirstChild.InnerText
			End If
		Next
		Return (System.String.Empty)

	End Function

	''' <summary>
	''' The Mono.Runtime type can be found only when the code runs on Mono, which is what this check
	''' relies on.
	''' </summary>
	Function IsRunningOnMono() As Boolean
		Return Not Type.GetType("Mono.Runtime") Is Nothing
	End Function

	''' <summary>
	''' Keeps only the ASCII digits in their original order: "ch 12a3" gives "123". Returns Nothing
	''' when the input has no digits.
	''' </summary>
	Function ReturnDigits(ByVal sString As String) As String

		Dim iCount As Integer
		Dim retVal As String = Nothing

		For iCount = 1 To Len(sString)
			If Mid(sString, iCount, 1) Like "[0-9]" Then
				retVal = retVal & Mid(sString, iCount, 1)
			End If
		Next

		Return (retVal)

	End Function

	''' <summary>
	''' Turns white pixels transparent in the picture box's own image. Returns 1, with no change,
	''' when the image is missing or is not a Bitmap.
	''' </summary>
	Function makeTransparent(ByRef picBox As PictureBox) As Integer

		Try
			Dim bitMap As Bitmap = CType(picBox.Image, Bitmap)
			bitMap.MakeTransparent(Color.White)
			picBox.Image = bitMap
			Return 0
		Catch ex As Exception
			Return 1
		End Try

	End Function

End Module
