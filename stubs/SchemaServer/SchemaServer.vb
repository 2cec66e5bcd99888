'****************************************************************
' Stand-in for the web server that publishes the TCX schema. TCX Builder adds the schema from
' its published address; with http_proxy pointed here, that GET arrives at this program, which
' answers it with the schema file kept beside it and any other request with 404.
' Usage: mono SchemaServer.exe PORT
'****************************************************************
Module SchemaServer

    Private Const m_strSchemaPath As String = "/xmlschemas/TrainingCenterDatabasev2.xsd"

    Sub Main(ByVal args As String())
        Dim bytSchema As Byte() = File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, _
                                                                 "TrainingCenterDatabasev2.xsd"))
        Dim lsnListener As New HttpListener

        lsnListener.Prefixes.Add("http://*:" & args(0) & "/")
        lsnListener.Start()
        Do
            Dim ctxRequest As HttpListenerContext = lsnListener.GetContext()
            With ctxRequest.Response
                If ctxRequest.Request.HttpMethod = "GET" AndAlso ctxRequest.Request.Url.AbsolutePath = m_strSchemaPath Then
                    .ContentType = "text/xml"
                    .OutputStream.Write(bytSchema, 0, bytSchema.Length)
                Else
                    .StatusCode = 404
                End If
                .Close()
            End With
        Loop
    End Sub

End Module
