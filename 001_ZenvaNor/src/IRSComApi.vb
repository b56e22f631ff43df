Imports RestSharp
Imports Newtonsoft.Json.Linq

''' <summary>
''' Wraps the two relay calls: SendSubmission posts a return once, then GetAcknowledgement polls for
''' its outcome with the same submission ID. Both report failures through result objects instead of
''' throwing.
''' </summary>
Public Class IRSComApi

    ''' <summary>
    ''' Both endpoints build their RestClient from this one root, so they always talk to the same
    ''' server.
    ''' </summary>
    Private ReadOnly BaseUrl As String = My.Settings.IrsApiUrl
    ''' <summary>
    ''' Set once in the constructor. It is sent in the send body and as the query parameter of every
    ''' acknowledgement poll, so both calls target the same environment.
    ''' </summary>
    Private ReadOnly IrsEnvironment As String

    ''' <summary>
    ''' Success is True only when the relay reported success and echoed either no ID or the exact ID
    ''' sent. Otherwise Error carries the reason.
    ''' </summary>
    Public Class SendResult
        Public Property Success As Boolean
        Public Property SubmissionId As String
        Public Property [Error] As String
    End Class

    ''' <summary>
    ''' Success means the poll got a usable answer, not that the return was accepted. Callers must
    ''' read Status, and for a rejection Error holds the first reported rule and message.
    ''' </summary>
    Public Class AckResult
        Public Property Success As Boolean
        Public Property SubmissionId As String
        Public Property Status As String
        Public Property ReceiptId As String
        Public Property ValidationComplete As Boolean
        Public Property AcknowledgementXml As String
        Public Property [Error] As String
    End Class

    Public Sub New(environment As String)
        IrsEnvironment = environment
    End Sub

    ''' <summary>
    ''' Puts every argument into one JSON body, makes a single blocking POST and maps the JSON reply
    ''' to a SendResult. Any exception becomes a failed result carrying the exception message,
    ''' including a non-JSON reply that makes JObject.Parse throw.
    ''' </summary>
    Public Function SendSubmission(efin As String, submissionId As String, formType As String,
                                   taxYear As Integer, tin As String,
                                   taxPeriodBegin As String, taxPeriodEnd As String,
                                   submissionXml As String) As SendResult
        Try
            Dim irsClient = New RestClient(BaseUrl)
            Dim request = New RestRequest("/api/IRSSubmission/send", Method.POST)
            request.AddHeader("accept", "*/*")
            request.AddHeader("content-type", "application/json")

            Dim body = New JObject From {
                {"environment", IrsEnvironment},
                {"efin", efin},
                {"submissionId", submissionId},
                {"formType", formType},
                {"taxYear", taxYear},
                {"tin", tin},
                {"taxPeriodBegin", taxPeriodBegin},
                {"taxPeriodEnd", taxPeriodEnd},
                {"submissionXml", submissionXml}
            }

            ' Formatting.None serializes the body as compact single-line JSON sent as the raw
            ' request body.
            request.AddParameter("application/json", body.ToString(Newtonsoft.Json.Formatting.None), ParameterType.RequestBody)

            Dim response As IRestResponse = irsClient.Execute(request)

            If response Is Nothing Then
                Return New SendResult With {.Success = False, .[Error] = "Sin respuesta de BelleNia."}
            End If

            If String.IsNullOrWhiteSpace(response.Content) Then
                ' For an empty body the error shows the numeric HTTP status, for example 502, its
                ' description, and the transport error message on a new line.
                Return New SendResult With {.Success = False, .[Error] = "BelleNia sin contenido. HTTP=" & CInt(response.StatusCode) & " - " & response.StatusDescription & vbCrLf & response.ErrorMessage}
            End If

            Dim json = JObject.Parse(response.Content)

            ' A missing or null success field counts as False, so such a reply is treated as a
            ' failure.
            Dim success = json.Value(Of Boolean?)("success").GetValueOrDefault(False)
            Dim returnedSubmissionId = If(json.Value(Of String)("submissionId"), "")

            ' The error text falls back from the "error" field to "message", then to the raw reply
            ' text.
            If Not success Then
                Return New SendResult With {
                    .Success = False,
                    .SubmissionId = returnedSubmissionId,
                    .[Error] = If(json.Value(Of String)("error"), If(json.Value(Of String)("message"), response.Content))
                }
            End If

            ' An empty returned ID passes, but a non-empty one must match exactly and
            ' case-sensitively. Sending "ABC" and receiving "abc" fails, and the result keeps the
            ' returned ID.
            If Not returnedSubmissionId = "" AndAlso Not returnedSubmissionId = submissionId Then
                Return New SendResult With {.Success = False, .SubmissionId = returnedSubmissionId, .[Error] = "BelleNia devolvió un SubmissionId diferente al enviado."}
            End If

            ' The caller's own submission ID is reported, not the echoed one.
            Return New SendResult With {.Success = True, .SubmissionId = submissionId}

        Catch ex As Exception
            Return New SendResult With {.Success = False, .[Error] = ex.Message}
        End Try
    End Function

    ''' <summary>
    ''' Polls at most 12 times. A Rejected or Accepted status, or validationComplete being true,
    ''' ends the loop with Success True. A null response, empty content, success false or any
    ''' exception ends it at once with a failure, without retrying.
    ''' </summary>
    Public Function GetAcknowledgement(submissionId As String) As AckResult
        ' Intentos: 12 x 10 segundos = ~2 minutos máximo
        For attempt As Integer = 1 To 12
            Try
                Dim irsClient = New RestClient(BaseUrl)
                Dim request = New RestRequest("/api/IRSSubmission/ack/" & submissionId, Method.GET)
                request.AddHeader("accept", "*/*")
                ' A GET carries no body, so the environment travels in the query string.
                request.AddQueryParameter("environment", IrsEnvironment)

                Dim response As IRestResponse = irsClient.Execute(request)

                If response Is Nothing Then
                    Return New AckResult With {.Success = False, .[Error] = "Sin respuesta de BelleNia."}
                End If

                If String.IsNullOrWhiteSpace(response.Content) Then
                    Return New AckResult With {.Success = False, .[Error] = "BelleNia devolvió respuesta vacía."}
                End If

                Dim json = JObject.Parse(response.Content)

                Dim success = json.Value(Of Boolean?)("success").GetValueOrDefault(False)
                ' A missing flag defaults to False, so a reply without it and with a non-final
                ' status keeps the loop polling.
                Dim validationComplete = json.Value(Of Boolean?)("validationComplete").GetValueOrDefault(False)

                If Not success Then
                    Return New AckResult With {
                        .Success = False,
                        .SubmissionId = If(json.Value(Of String)("submissionId"), submissionId),
                        .[Error] = If(json.Value(Of String)("error"), response.Content)
                    }
                End If

                ' A missing status becomes an empty string, so the Equals checks below never run
                ' on Nothing.
                Dim status = If(json.Value(Of String)("status"), "")

                ' Rechazado: errores detallados vienen en json("errors")
                If status.Equals("Rejected", StringComparison.OrdinalIgnoreCase) Then
                    Dim errorText As String = ""
                    ' Only the first error is reported. Rule "R1" with message "Bad TIN" gives "R1
                    ' - Bad TIN", and with no rule only the message remains. With no usable errors
                    ' array, Error stays empty.
                    Dim errorsArr = TryCast(json("errors"), JArray)
                    If errorsArr IsNot Nothing AndAlso errorsArr.Count > 0 Then
                        Dim firstError = TryCast(errorsArr(0), JObject)
                        If firstError IsNot Nothing Then
                            errorText = If(firstError.Value(Of String)("rule"), "")
                            If errorText <> "" Then errorText &= " - "
                            errorText &= firstError.Value(Of String)("message")
                        End If
                    End If

                    ' A rejection still returns Success True, because the poll itself worked.
                    Return New AckResult With {
                        .Success = True,
                        .SubmissionId = If(json.Value(Of String)("submissionId"), submissionId),
                        .Status = status,
                        .ReceiptId = If(json.Value(Of String)("receiptId"), ""),
                        .ValidationComplete = validationComplete,
                        .AcknowledgementXml = If(json.Value(Of String)("acknowledgementXml"), ""),
                        .[Error] = errorText
                    }
                End If

                ' Aceptado definitivo
                If status.Equals("Accepted", StringComparison.OrdinalIgnoreCase) Then
                    Return New AckResult With {
                        .Success = True,
                        .SubmissionId = If(json.Value(Of String)("submissionId"), submissionId),
                        .Status = status,
                        .ReceiptId = If(json.Value(Of String)("receiptId"), ""),
                        .ValidationComplete = validationComplete,
                        .AcknowledgementXml = If(json.Value(Of String)("acknowledgementXml"), ""),
                        .[Error] = ""
                    }
                End If

                ' Validación independiente completada pero status no es final aún
                If validationComplete Then
                    ' Validation finished without a final status, so the reply returns whatever
                    ' status is present, plus its own error field or an empty string.
                    Return New AckResult With {
                        .Success = True,
                        .SubmissionId = If(json.Value(Of String)("submissionId"), submissionId),
                        .Status = status,
                        .ReceiptId = If(json.Value(Of String)("receiptId"), ""),
                        .ValidationComplete = validationComplete,
                        .AcknowledgementXml = If(json.Value(Of String)("acknowledgementXml"), ""),
                        .[Error] = If(json.Value(Of String)("error"), "")
                    }
                End If

                ' Validación no completada → reintentar tras 10 seg
                If attempt < 12 Then
                    ' Blocks the calling thread for 10 seconds between polls. The wait is skipped
                    ' after the 12th attempt, so the worst case is 11 sleeps, about 110 seconds
                    ' plus request time.
                    System.Threading.Thread.Sleep(10000)
                End If

            Catch ex As Exception
                ' Any exception, whether from the network or from parsing, stops the polling at
                ' that attempt.
                Return New AckResult With {.Success = False, .SubmissionId = submissionId, .[Error] = ex.Message}
            End Try
        Next

        ' Reached only after all 12 replies succeeded but none was final or had validation
        ' complete.
        Return New AckResult With {.Success = False, .SubmissionId = submissionId, .[Error] = "El IRS no completó la validación después de aproximadamente 2 minutos."}
    End Function

End Class
