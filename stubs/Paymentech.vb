' Stand-in for the payment SDK (namespace Paymentech) and the payment host that it talks to, which
' are not to be had here. It makes no network call: Process answers as a loopback host.
Namespace Paymentech
    ''' <summary>
    ''' A transaction: the values the form sets, and Process to send the message bytes.
    ''' </summary>
    Public Class IPOSTransaction
        Public TerminalID As String
        Public MerchantID As String
        Public FirstInBatch As Boolean
        Public TransactionType As Integer
        Public method As Integer
        Public Username As String
        Public Password As String

        ''' <summary>
        ''' Fails when TerminalID or MerchantID is empty; otherwise answers with a copy of data.
        ''' </summary>
        Public Function Process(ByVal data() As Byte) As IPOSResponse
            Dim oResp As New IPOSResponse
            If String.IsNullOrEmpty(TerminalID) Then
                oResp.Error = True
                oResp.ErrorString = "TerminalID is empty"
            ElseIf String.IsNullOrEmpty(MerchantID) Then
                oResp.Error = True
                oResp.ErrorString = "MerchantID is empty"
            Else
                oResp.Data = CType(data.Clone(), Byte())
            End If
            Return oResp
        End Function
    End Class

    ''' <summary>
    ''' The host's answer. Data is an empty array when Error is True.
    ''' </summary>
    Public Class IPOSResponse
        Public Data() As Byte = New Byte() {}
        Public [Error] As Boolean
        Public ErrorString As String = ""
    End Class
End Namespace
