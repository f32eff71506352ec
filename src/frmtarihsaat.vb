''' <summary>
''' A popup date picker that writes the chosen date into a masked date field on another form, which
''' field being chosen by the text of secim. Each value change copies the picker's short date string
''' into that field and then passes the field to vtb.tarihduzelt. Closing the dropdown closes the
''' form. The formYuklendi flag stays False until Load, so changes raised before then touch no
''' field.
''' </summary>
Public Class frmtarihsaat


    Dim vtb As New veritabani
    Dim formYuklendi As Boolean = False

    Private Sub dtp_dat_tarih_ValueChanged(sender As Object, e As EventArgs) Handles dtp_dat_tarih.ValueChanged

        ' Value changes raised before Load are ignored, so setup of the picker cannot overwrite a
        ' target field.
        If formYuklendi = True Then
            ' A secim text matching no case writes nothing.
            Select Case secim.Text
                Case "gelirmakbuztarihi"
                    ' The text follows the current culture's short date pattern.
                    frmhrkgelir.msk_dat_makbuztarihi.Text = dtp_dat_tarih.Value.ToShortDateString
                    vtb.tarihduzelt(frmhrkgelir.msk_dat_makbuztarihi)

                Case "gidermakbuztarihi"
                    frmhrkgider.msk_dat_makbuztarihi.Text = dtp_dat_tarih.Value.ToShortDateString
                    vtb.tarihduzelt(frmhrkgider.msk_dat_makbuztarihi)

                Case "gelirgiderlistemakbuztarihi"
                    Frmlstgelirgider.msk_dat_makbuztarihi.Text = dtp_dat_tarih.Value.ToShortDateString
                    vtb.tarihduzelt(Frmlstgelirgider.msk_dat_makbuztarihi)

                Case "gelirgiderlistemakbuztarihi1"
                    Frmlstgelirgider.msk_dat_makbuztarihi1.Text = dtp_dat_tarih.Value.ToShortDateString
                    vtb.tarihduzelt(Frmlstgelirgider.msk_dat_makbuztarihi1)

                Case "aidatmakbuztarihi"
                    frmhrkaidat.msk_dat_makbuztarihi.Text = dtp_dat_tarih.Value.ToShortDateString
                    vtb.tarihduzelt(frmhrkaidat.msk_dat_makbuztarihi)

                Case "aidatlistemakbuztarihi"
                    Frmlstaidat.msk_dat_makbuztarihi.Text = dtp_dat_tarih.Value.ToShortDateString
                    vtb.tarihduzelt(Frmlstaidat.msk_dat_makbuztarihi)

                Case "aidatlistemakbuztarihi1"
                    Frmlstaidat.msk_dat_makbuztarihi1.Text = dtp_dat_tarih.Value.ToShortDateString
                    vtb.tarihduzelt(Frmlstaidat.msk_dat_makbuztarihi1)



            End Select
        End If




    End Sub

    ''' <summary>
    ''' Closing the calendar dropdown closes the whole form, so one pick ends the popup.
    ''' </summary>
    Private Sub dtp_dat_tarih_CloseUp(sender As Object, e As EventArgs) Handles dtp_dat_tarih.CloseUp
        Me.Close()

    End Sub

    Private Sub frmtarihsaat_Load(sender As Object, e As EventArgs) Handles Me.Load

        formYuklendi = True



    End Sub
End Class
