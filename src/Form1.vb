Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Imports ObredexCommon.Obredex.Data.Eta.Models

''' <summary>
''' Form whose buttons build invoice and despatch-note models through the fat and irs services, send
''' each model in turn, and report the outcome in a message box.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' FATFIS and IRSFIS are replaced by the lists the services return, so calling Clear first only
    ''' empties the list object held before the call.
    ''' </summary>
    Public FATFIS As New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelFaturaGrup.FATFIS)
    Public FATHAR As New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelFaturaGrup.FATHAR)
    Public FATFISTOPLAM As New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelFaturaGrup.FATFISTOPLAM)

    Public IRSFIS As New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelIrsaliyeGrup.IRSFIS)
    Public IRSHAR As New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelIrsaliyeGrup.IRSHAR)
    Public IRSFISTOPLAM As New List(Of ObredexCommon.Obredex.Data.Eta.Models.ModelIrsaliyeGrup.IRSFISTOPLAM)

    Private fat As New SFatura
    Private irs As New SIrsaliye

    ''' <summary>
    ''' Created together with the form from the shared connection string; constructing a
    ''' SqlConnection does not open it.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try


            ' Starting fi as a new response keeps it non-null, and the Count check below means the
            ' loop assigns it at least once before IsSucceded is read.
            Dim fi As New SFaturaGartevia.InvoiceIdentitiesResponse
            Dim k As New List(Of Integer)
            ' The invoice id is fixed in code, so each click sends the same invoice.
            k.Add(144)
            FATFIS.Clear()
            ' Builds the invoice models from the list of ids, which holds one id.
            FATFIS = fat.FaturaModelDoldur(k)
            ' If no models come back, nothing is sent and no message appears.
            If FATFIS.Count > 0 Then
                For i As Integer = 0 To FATFIS.Count - 1
                    ' Invoices are sent one after another in list order.
                    fi = fat.FaturaGonder(FATFIS(i))
                Next
                ' The loop overwrites fi on each send, so only the response for the last invoice
                ' decides which message is shown.
                If fi.IsSucceded Then
                    MsgBox("Gönderildi.")
                Else
                    MsgBox("Gönderilemedi." & fi.Message)
                End If
            Else
                Exit Sub
            End If


        Catch ex As Exception
            ' An exception from building or from any send leaves this loop, so invoices after the
            ' failing one are not sent, and the exception text is shown after the failure prefix.
            MsgBox("Gönderilemedi." & ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try

        Catch ex As Exception

        End Try
    End Sub


    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try

            Dim fatgt As New List(Of Integer)
            ' The despatch-note id is fixed in code, as with the invoice button.
            fatgt.Add(12)
            Dim fi As New SIrsaliyeGartevia.DespatchIdentitiesResponse

            IRSFIS.Clear()
            IRSFIS = irs.IrsaliyeModelDoldur(fatgt)
            If IRSFIS.Count > 0 Then
                For i As Integer = 0 To IRSFIS.Count - 1
                    ' Despatch notes are sent in list order.
                    fi = irs.IrsaliyeGonder(IRSFIS(i))
                Next
                ' Only the last despatch note's response is checked.
                If fi.IsSucceded Then
                    MsgBox("Gönderildi.")
                Else
                    ' Unlike the invoice button, this failure message leaves out the response's
                    ' Message.
                    MsgBox("Gönderilemedi.")
                End If
            Else
                Exit Sub
            End If

        Catch ex As Exception
            ' An exception stops the remaining sends.
            MsgBox("Gönderilemedi." & ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Try
            ' Any result of GetKul is not used; only a failure is reported, showing the exception
            ' text without a prefix.
            fat.GetKul("")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click

    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        ' An exception from KontorGetir is not caught here, unlike in the other handlers.
        fat.KontorGetir()
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Try

        Catch ex As Exception

        End Try
    End Sub
End Class
