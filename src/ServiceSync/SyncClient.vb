' Keeps local service and employee records in line with a remote web endpoint over HTTP.
' SyncRecords drives the process: it fills a local data set through the database helper, calls
' fn_init to create the shared WebClient, downloads the remote service and employee lists and a
' station id, then compares rows in both directions. For each insert, update or delete it sends
' one GET request through fn_uploadrecord. Downloaded XML first passes through fn_Strip, which
' applies a stylesheet built from resource strings. Failures are mostly reported through the
' public HasError and ErrorMessage fields rather than thrown, and fn_init must run before any
' method that uses the shared wb field.
Imports System.IO

Namespace ServiceSync
Public Class SyncClient
    'Instances
    'Holders
    Private fn_holder() As String
    ''' <summary>
    ''' Address requested by fn_caller.
    ''' </summary>
    Private str_Uri As String
    Private str_GetResponse As String
    ''' <summary>
    ''' Holds the resource prefix that forms the start of the base address; fn_init, fn_uploadrecord
    ''' and fn_downloaddata each reassign it.
    ''' </summary>
    Private str_PostData As String
    ''' <summary>
    ''' Set together with HasError by most catch blocks; successful calls other than fn_caller do
    ''' not clear it.
    ''' </summary>
    Public ErrorMessage As String
    ''' <summary>
    ''' Only fn_caller resets this on success, so a caller that needs to know whether one step
    ''' failed must clear it first, as SyncRecords does around the downloads.
    ''' </summary>
    Public HasError As Boolean
    ''' <summary>
    ''' Shared client created by fn_init and used by fn_uploadrecord, fn_GetPOSID and fn_syncdataP;
    ''' fn_downloaddata declares its own local client that hides this field.
    ''' </summary>
    Private wb As System.Net.WebClient
    Public Sub New(ByVal fn_Url As String, ByVal fn_Timeout As String, ByVal fn_PostData As String, ByVal fn_getResponse As String)
    End Sub
    ''' <summary>
    ''' URL-encodes a value before SyncRecords puts it into a request string; if encoding throws,
    ''' the field is sent as an empty string and the sync carries on.
    ''' </summary>
    Private Function fn_Esc(ByVal fn_in As String) As String
        Dim fn_out As String = ""
        Try
            fn_out = System.Web.HttpUtility.UrlEncode(fn_in)
        Catch ex As Exception
        End Try
        Return fn_out
    End Function
    Private Function s_OK() As String
        Return ""
    End Function
    ''' <summary>
    ''' The relative method strings later passed to DownloadData are resolved against this
    ''' BaseAddress. Until this runs wb is Nothing, so the methods that use it fail inside their own
    ''' catch blocks.
    ''' </summary>
    Private Sub fn_init()
        str_PostData = Localization.ResourceStrings.aced(161488)
        wb = New System.Net.WebClient
        wb.BaseAddress = str_PostData & Localization.ResourceStrings.aced(130176)
    End Sub
    ''' <summary>
    ''' Sends the command as a GET through the shared client and returns True only when the trimmed
    ''' ASCII reply equals one expected resource string. Any exception is swallowed and gives False.
    ''' SyncRecords ignores the result, so a rejected upload does not stop its loops.
    ''' </summary>
    Private Function fn_uploadrecord(ByVal fn_webmethod As String) As Boolean
        Dim fn_out As Boolean = False
        Try
            str_PostData = Localization.ResourceStrings.aced(161488)
            Dim s_ret As String = System.Text.Encoding.ASCII.GetString(wb.DownloadData(fn_webmethod))
            fn_out = (s_ret.Trim = Localization.ResourceStrings.aced(12050))
        Catch ex As Exception
            'Eat error
        End Try
        Return fn_out
    End Function

    ''' <summary>
    ''' Returns 0 when the call fails or the reply is not a whole number, because CInt throws; the
    ''' error sets HasError and ErrorMessage.
    ''' </summary>
    Private Function fn_GetPOSID() As Integer
        Dim fn_out As Integer = 0
        Try
            Dim fn_data() As Byte
            Dim fn_strdata As String
            ' The query carries the two Session.AppState values joined by the same separator
            ' resource that fn_syncdataP uses.
            Dim fn_webmethod As String = Localization.ResourceStrings.aced(161530) & Session.AppState.Summary & Localization.ResourceStrings.aced(161584) & Session.AppState.Details
            fn_data = wb.DownloadData(fn_webmethod)
            fn_strdata = System.Text.Encoding.ASCII.GetString(fn_data)
            fn_out = CInt(fn_strdata)
        Catch ex As Exception
            HasError = True
            ErrorMessage = Localization.ResourceStrings.aced(161738) & ex.Message
        End Try
        Return fn_out
    End Function


    ''' <summary>
    ''' Uses its own client with an empty header collection and returns Nothing when the download
    ''' throws. When the download works but the reply is not well-formed XML, the stripped text is
    ''' returned and HasError is still set.
    ''' </summary>
    Private Function fn_downloaddata(ByVal fn_webmethod As String, ByVal fn_elname As String) As String
        Dim wb As New System.Net.WebClient
        Dim doc As New System.Xml.XmlDataDocument
        Dim data() As Byte
        Dim ret As String = Nothing
        Try
            str_PostData = Localization.ResourceStrings.aced(161488)
            wb.BaseAddress = str_PostData & Localization.ResourceStrings.aced(130176)
            wb.Headers = New System.Net.WebHeaderCollection
            data = wb.DownloadData(fn_webmethod)
            ret = System.Text.Encoding.ASCII.GetString(data)
            ret = fn_Strip(ret)
            ' Parsing here serves only as a check: a reply that is not well-formed jumps to the
            ' catch before any replacement runs.
            doc.LoadXml(ret)
            doc.GetElementsByTagName("")
            ' The five replacements apply in order to the text, so each later pair sees the output
            ' of the earlier ones; the result is then stripped a second time.
            ret = ret.Replace(Localization.ResourceStrings.aced(161608), Localization.ResourceStrings.aced(161628))
            ret = ret.Replace(Localization.ResourceStrings.aced(161642), Localization.ResourceStrings.aced(161664))
            ret = ret.Replace(Localization.ResourceStrings.aced(161680), Localization.ResourceStrings.aced(161692))
            ret = ret.Replace(Localization.ResourceStrings.aced(161698), Localization.ResourceStrings.aced(161710))
            ret = ret.Replace(Localization.ResourceStrings.aced(161716), Localization.ResourceStrings.aced(161732))
            ret = fn_Strip(ret)
        Catch ex As Exception
            HasError = True
            ErrorMessage = Localization.ResourceStrings.aced(161738) & ex.Message
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Returns an empty DataSet when the download gave nothing (Len of Nothing is 0) or parsing
    ''' fails, with the cause left in HasError and ErrorMessage.
    ''' </summary>
    Public Function LoadDataSet(ByVal fn_webmethod As String, ByVal fn_elname As String) As DataSet
        Dim rs As New DataSet
        Dim doc As New System.Xml.XmlDocument
        Dim ret As String = fn_downloaddata(fn_webmethod, fn_elname)
        If Len(ret) > 0 Then
            Try
                doc.LoadXml(ret)
                ' rs has no schema, so ReadXml infers tables and columns from the XML itself.
                rs.ReadXml(New System.Xml.XmlNodeReader(doc))
            Catch ex As Exception
                HasError = True
                ErrorMessage = Localization.ResourceStrings.aced(161738) & ex.Message
            End Try
        End If
        Return rs
    End Function

    ''' <summary>
    ''' Appends a resource suffix to the URL, fetches it with a 3000 ms timeout and no keep-alive,
    ''' reads it as UTF-8 and cuts a value out near the first occurrence of fn_getResponse. Returns
    ''' Nothing when the marker is absent and an empty string on any exception.
    ''' </summary>
    Private Function fn_callurl(ByVal fn_Url As String, ByVal fn_getResponse As String) As String
        Dim fn_out As String = Nothing
        Dim myHttpWebRequest As System.Net.HttpWebRequest
        Dim myHttpWebResponse As System.Net.HttpWebResponse = Nothing
        Dim mySR As StreamReader
        Dim s As Stream

        Dim p As String = fn_Url & Localization.ResourceStrings.aced(161790)
        Try
            myHttpWebRequest = CType(System.Net.HttpWebRequest.Create(p), System.Net.HttpWebRequest)
            myHttpWebRequest.KeepAlive = False
            myHttpWebRequest.Timeout = 3000
            myHttpWebResponse = CType(myHttpWebRequest.GetResponse(), System.Net.HttpWebResponse)
            s = myHttpWebResponse.GetResponseStream()
            mySR = New StreamReader(s, System.Text.Encoding.UTF8)
            Dim sreaderData As String = mySR.ReadToEnd()
            Dim pos As Integer = InStr(sreaderData, fn_getResponse)
            If (pos > 0) Then
                ' InStr is 1-based: a marker found at position 50 gives Substring(30, 17), the
                ' characters at 0-based 30 to 46, ending two characters before the marker. A
                ' marker inside the first 19 characters makes the start negative, so Substring
                ' throws and the method returns an empty string.
                sreaderData = sreaderData.Substring(pos - 20, 17)
                pos = InStr(sreaderData, Localization.ResourceStrings.aced(161830))
                ' With the inner text at 1-based position 3 this is Substring(9), dropping the
                ' first nine characters of the window; if it is not found, pos is 0 and six
                ' characters are dropped.
                sreaderData = sreaderData.Substring(pos + 6)
                sreaderData = sreaderData.Replace(Localization.ResourceStrings.aced(161732), "")
                fn_out = sreaderData
            End If
            myHttpWebResponse.Close()
        Catch ex As Exception
            If myHttpWebResponse IsNot Nothing Then myHttpWebResponse.Close()
            fn_out = ""
        End Try
        Return fn_out
    End Function
    ''' <summary>
    ''' Requests str_Uri with a new cookie container and reads one named header into fn_holder. The
    ''' response is closed after the Try on both paths, and the method returns True only when no
    ''' exception occurred.
    ''' </summary>
    Private Function fn_caller() As Boolean
        Dim myHttpWebRequest As System.Net.HttpWebRequest
        Dim myHttpWebResponse As System.Net.HttpWebResponse = Nothing
        Try
            myHttpWebRequest = CType(System.Net.HttpWebRequest.Create(str_Uri), System.Net.HttpWebRequest)
            myHttpWebRequest.CookieContainer = New System.Net.CookieContainer
            myHttpWebRequest.KeepAlive = False
            myHttpWebResponse = CType(myHttpWebRequest.GetResponse(), System.Net.HttpWebResponse)
            fn_holder = myHttpWebRequest.Headers.GetValues(Localization.ResourceStrings.aced(161848))
            HasError = False
        Catch ex As Exception
            ErrorMessage = Localization.ResourceStrings.aced(161864)
            HasError = True
        End Try
        If myHttpWebResponse IsNot Nothing Then myHttpWebResponse.Close()
        Return Not HasError
    End Function

    ''' <summary>
    ''' Makes two requests through the shared client with the same session pair. Each reply is
    ''' ASCII-decoded, stripped, parsed into a fresh typed data set, and only its Service table and
    ''' then its Employee table are merged into rses. If the second request fails, rses keeps only
    ''' the services and HasError is set.
    ''' </summary>
    Private Function fn_syncdataP() As SalonWeb.SalonDataSet
        Dim doc As New System.Xml.XmlDataDocument
        Dim data() As Byte
        Dim ret As String
        Dim fndata As New SalonWeb.SalonDataSet
        Dim rses As New SalonWeb.SalonDataSet
        Try
            'services
            Dim webmethod As String = Localization.ResourceStrings.aced(161948) & Session.AppState.Summary & Localization.ResourceStrings.aced(161584) & Session.AppState.Details
            data = wb.DownloadData(webmethod)
            ret = System.Text.Encoding.ASCII.GetString(data)
            ret = fn_Strip(ret)
            doc.LoadXml(ret)
            fndata.ReadXml(New System.Xml.XmlNodeReader(doc))
            rses.Merge(fndata.Service)

            'employee
            webmethod = Localization.ResourceStrings.aced(162006) & Session.AppState.Summary & Localization.ResourceStrings.aced(161584) & Session.AppState.Details
            data = wb.DownloadData(webmethod)
            ret = System.Text.Encoding.ASCII.GetString(data)
            ret = fn_Strip(ret)
            ' Fresh objects mean the merge at 183 adds only rows read from the employee reply.
            doc = New System.Xml.XmlDataDocument
            doc.LoadXml(ret)
            fndata = New SalonWeb.SalonDataSet
            fndata.ReadXml(New System.Xml.XmlNodeReader(doc))
            rses.Merge(fndata.Employee)
        Catch ex As Exception
            HasError = True
            ErrorMessage = Localization.ResourceStrings.aced(161738) & ex.Message
        End Try
        Return rses
    End Function
    ''' <summary>
    ''' Returns True when every step completes, and False if the remote data or station id cannot
    ''' be loaded or an exception is raised. An exception stops at the first
    ''' failing step, and uploads already sent stay applied.
    ''' </summary>
    Public Function SyncRecords() As Boolean
        ' Stays False unless all four loops finish without an exception.
        Dim fn_out As Boolean = False
        Dim pos_id As Integer

        Try
            'Create local data set
            Dim prizm As SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet(Localization.ResourceStrings.aced(162066), Localization.ResourceStrings.aced(139624))
            prizm.Merge(DataAccess.DatabaseHelper.FillPbDataSet(Localization.ResourceStrings.aced(162210), Localization.ResourceStrings.aced(27014)))

            fn_init()

            'Soft data set
            Dim hadError As Boolean = HasError
            HasError = False
            Dim soft As SalonWeb.SalonDataSet = fn_syncdataP()
            pos_id = fn_GetPOSID()
            If HasError Then Return fn_out
            HasError = hadError

            'loop the services
            Dim wk_sql As [String] = String.Empty
            For Each services In prizm.Service.Rows
                Dim st = DirectCast(services, SolvaRex.SolvaRexDataSet.ServiceRow)
                ' DataTable.Select with a filter built by concatenation finds the remote row whose
                ' key matches the local Service_ID.
                Dim matchedservice = CType(soft.Service.Select(Localization.ResourceStrings.aced(162324) & st.Service_ID), SalonWeb.SalonDataSet.ServiceRow())
                ' A null or zero duration becomes 15 on the in-memory local row, so it is both
                ' compared and sent as 15.
                If st.IsdurationNull Then st.duration = 15 'default
                If st.duration = 0 Then st.duration = 15
                If matchedservice.Length = 0 Then 'this is a new record
                    ' The insert request carries the station id, the escaped description twice,
                    ' the local id and the duration.
                    wk_sql = Localization.ResourceStrings.aced(162358) & pos_id & Localization.ResourceStrings.aced(162448) & fn_Esc(st.Description) & Localization.ResourceStrings.aced(162466) & fn_Esc(st.Description) & Localization.ResourceStrings.aced(162492) & st.Service_ID & Localization.ResourceStrings.aced(162528) & st.duration
                    fn_uploadrecord(wk_sql)
                Else
                    'if differ, update
                    If matchedservice(0).IsMinutesNull Then matchedservice(0).minutes = Localization.ResourceStrings.aced(444)
                    If (matchedservice(0).minutes = "") Then matchedservice(0).minutes = Localization.ResourceStrings.aced(444)
                    ' Or evaluates both sides. An update keyed by the remote id is sent when
                    ' either the title or the duration differs.
                    If (st.Description <> matchedservice(0).title) Or (st.duration <> CInt(matchedservice(0).minutes)) Then
                        'update
                        wk_sql = Localization.ResourceStrings.aced(162550) & matchedservice(0).id & Localization.ResourceStrings.aced(162448) & fn_Esc(st.Description) & Localization.ResourceStrings.aced(162528) & st.duration
                        fn_uploadrecord(wk_sql)
                    End If
                End If
            Next
            'delete services
            For Each services In soft.Service.Rows
                Dim st = DirectCast(services, SalonWeb.SalonDataSet.ServiceRow)
                Dim matchedservice = CType(prizm.Service.Select(Localization.ResourceStrings.aced(162624) & st.soft_serviceid), SolvaRex.SolvaRexDataSet.ServiceRow())
                If (matchedservice.Length = 0) Then
                    'delete query
                    wk_sql = Localization.ResourceStrings.aced(162650) & st.id
                    fn_uploadrecord(wk_sql)
                End If
            Next
            'loop the employee
            For Each employee In prizm.Employee.Rows
                Dim emp = DirectCast(employee, SolvaRex.SolvaRexDataSet.EmployeeRow)
                Dim matchedemployee = CType(soft.Employee.Select(Localization.ResourceStrings.aced(162724) & emp.Emp_ID), SalonWeb.SalonDataSet.EmployeeRow())
                If (matchedemployee.Length = 0) Then
                    'match not found! add the new record
                    wk_sql = Localization.ResourceStrings.aced(162760) & pos_id & Localization.ResourceStrings.aced(162852) & fn_Esc(emp.Name) & Localization.ResourceStrings.aced(162868) & fn_Esc(emp.Email) & Localization.ResourceStrings.aced(162886) & fn_Esc(emp.HomePhone) & Localization.ResourceStrings.aced(162492) & emp.Emp_ID
                    fn_uploadrecord(wk_sql)
                Else
                    Dim matchedrecord = matchedemployee(0)
                    ' Truncation happens only on the update path, so a 25-character name is
                    ' compared and sent as its first 20 characters. An insert above sends the full
                    ' name.
                    If emp.Name.Length > 20 Then emp.Name = emp.Name.Substring(0, 20)
                    ' A difference in any of name, phone or email triggers one update keyed by the
                    ' remote id.
                    If (emp.Name <> matchedrecord.name) Or (emp.HomePhone <> matchedrecord.phone) Or (emp.Email <> matchedrecord.email) Then
                        'update the record
                        wk_sql = Localization.ResourceStrings.aced(162904) & matchedrecord.id & Localization.ResourceStrings.aced(162852) & fn_Esc(emp.Name) & Localization.ResourceStrings.aced(162868) & fn_Esc(emp.Email) & Localization.ResourceStrings.aced(162886) & fn_Esc(emp.HomePhone)
                        fn_uploadrecord(wk_sql)
                    End If
                End If

            Next
            'loop the employee; delete
            For Each employee In soft.Employee.Rows
                Dim emp = DirectCast(employee, SalonWeb.SalonDataSet.EmployeeRow)
                Dim matchedemployee = CType(prizm.Employee.Select(Localization.ResourceStrings.aced(35484) & emp.soft_employeeid), SolvaRex.SolvaRexDataSet.EmployeeRow())
                If (matchedemployee.Length = 0) Then
                    'delete query
                    wk_sql = Localization.ResourceStrings.aced(162980) & emp.id
                    fn_uploadrecord(wk_sql)
                End If
            Next
            ' Reached even when individual uploads were rejected, since their results are not
            ' checked.
            fn_out = True
        Catch ex As Exception
            ' The exception is only shown to the user; HasError is not set, and the method returns
            ' False.
            MsgBox(ex.Message)
        End Try
        Return fn_out
    End Function
    ''' <summary>
    ''' Joins ten resource pieces into a stylesheet and applies it to the input. If the input is not
    ''' well-formed or the transform throws, the input comes back unchanged and fails later at
    ''' LoadXml.
    ''' </summary>
    Private Function fn_Strip(ByVal fn_in As String) As String
        Dim q, fn_out As String
        Dim fn_session As String = Localization.ResourceStrings.aced(163056)
        fn_session = fn_session & Localization.ResourceStrings.aced(163218)
        fn_session = fn_session & Localization.ResourceStrings.aced(163302)
        fn_session = fn_session & Localization.ResourceStrings.aced(163376)
        fn_session = fn_session & Localization.ResourceStrings.aced(163444)
        fn_session = fn_session & Localization.ResourceStrings.aced(163470)
        fn_session = fn_session & Localization.ResourceStrings.aced(163502)
        fn_session = fn_session & Localization.ResourceStrings.aced(163554)
        fn_session = fn_session & Localization.ResourceStrings.aced(163604)
        fn_session = fn_session & Localization.ResourceStrings.aced(163638)
        Try
            q = fn_xslt_transformation(fn_in, fn_session)
            fn_out = q
        Catch ex As Exception
            fn_out = fn_in
        End Try
        Return fn_out
    End Function
    ''' <summary>
    ''' Parses the input, loads the stylesheet with no resolver or evidence, and writes the
    ''' transform of the document's root navigator into a StringWriter. Malformed input or
    ''' stylesheet text throws to the caller.
    ''' </summary>
    Private Function fn_xslt_transformation(ByVal retStr As String, ByVal xslt As String) As String
        'Create an input stream for the XML data.
        Dim strReaderXML As New System.IO.StringReader(retStr)
        'Load the XML document from the string input.
        Dim xml As New System.Xml.XmlDocument
        xml.Load(strReaderXML)

        'Create an input stream for the stylesheet data.
        Dim strReaderXSLT As New System.IO.StringReader(xslt)
        'Create the XMLReader from the input stream.  The XMLReader contains the contents of stylesheet.
        Dim reader As New System.Xml.XmlTextReader(strReaderXSLT)
        'Create the XslTransform object.
        Dim xslt_Transform As New System.Xml.Xsl.XslTransform
        'Create the XpathNavigator from the XML string input.  
        'The XpathNavigator contains the root node of the XML. 
        Dim nav As System.Xml.XPath.XPathNavigator = xml.CreateNavigator()
        'Create the output stream.
        Dim strWriterAliasHTML As New System.IO.StringWriter
        'Load the XslTransform, Note: An XsltException is thrown if stylesheet is not passed in.
        xslt_Transform.Load(reader, CType(Nothing, System.Xml.XmlResolver), CType(Nothing, System.Security.Policy.Evidence))
        'Execute the transform and output the results to a string.
        xslt_Transform.Transform(nav, CType(Nothing, System.Xml.Xsl.XsltArgumentList), strWriterAliasHTML, CType(Nothing, System.Xml.XmlResolver))
        'Send results of the transform back as a string
        Return strWriterAliasHTML.ToString()
    End Function

End Class
End Namespace
