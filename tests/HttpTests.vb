Imports System.Collections.Specialized
Imports System.Net

''' <summary>
''' Http.Post against a listener on 127.0.0.1 started by the test.
''' </summary>
Public Class HttpTests

    <Fact>
    Public Sub PostSendsThePairsAsFormFieldsAndReadsTheAnswerAsUtf8()
        ' Next's upper bound is exclusive, so the port is in 20000–59999. A random port lowers the
        ' chance of a clash but does not rule it out.
        Dim iPort As Integer = New Random().Next(20000, 60000)
        Dim sUri As String = "http://127.0.0.1:" & iPort & "/"
        Dim received As NameValueCollection = Nothing
        Using listener As New HttpListener()
            listener.Prefixes.Add(sUri)
            listener.Start()
            ' GetContext blocks until a request arrives, so the listener runs on a worker task
            ' while this thread calls Post.
            Dim serve = Threading.Tasks.Task.Run(Sub()
                                                      Dim ctx As HttpListenerContext = listener.GetContext()
                                                      Using reader As New IO.StreamReader(ctx.Request.InputStream)
                                                          ' The body is parsed as URL-encoded form data, so
                                                          ' the asserts pass only if Post sends the pairs that
                                                          ' way, with "Zoë" surviving the UTF-8 round trip.
                                                          received = Web.HttpUtility.ParseQueryString(reader.ReadToEnd())
                                                      End Using
                                                      Dim answer As Byte() = Text.Encoding.UTF8.GetBytes("Größe angenommen")
                                                      ctx.Response.OutputStream.Write(answer, 0, answer.Length)
                                                      ctx.Response.Close()
                                                  End Sub)

            Dim sAnswer As String = CameoMLB7.Http.Post(sUri, New NameValueCollection From {{"style", "Dress Shirt"}, {"name", "Zoë"}})

            ' Waiting for the task ensures received is set before it is read, and a 10-second
            ' limit keeps a hung request from stalling the run.
            Assert.True(serve.Wait(10000))
            Assert.Equal("Größe angenommen", sAnswer)
            Assert.Equal("Dress Shirt", received("style"))
            Assert.Equal("Zoë", received("name"))
        End Using
    End Sub

End Class
