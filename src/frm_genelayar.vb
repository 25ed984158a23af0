' Acts as a menu form whose buttons close it or open other forms through their default instances,
' calling a setup method on some right after Show. belirle stores a string in lbldiskno, and the
' activation button forwards that label text to frm_aktivite, so belirle must run first for a
' meaningful value to be passed.
Imports C1.Win.C1Report
Public Class frm_genelayar
    Private Sub frm_genelayar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Width is set to 566 pixels at load, whatever size the designer gives.
        Me.Width = 566
    End Sub
    Public Sub belirle(dksno_ As String)
        'lbldiskno.text daha form açılmadan sisteme atılan değeri buradaki yapılacak farklı olaylar için kullandık. 
        lbldiskno.Text = dksno_
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub btnfirmaekle_Click(sender As Object, e As EventArgs) Handles btnfirmaekle.Click
        frm_tanfirma.Show()
        frm_tanfirma.listeyukle()
    End Sub

    Private Sub btnhakkinda_Click(sender As Object, e As EventArgs) Handles btnhakkinda.Click
        ' The parts are joined with Chr(13)+Chr(10), a CR LF pair, so the message box shows four
        ' lines.
        MsgBox("Örnek Bilişim 2006-2017" + Chr(13) + Chr(10) + "Her Hakkı Saklıdır." + Chr(13) + Chr(10) + "0555 010 00 02 - 010 00 01 " + Chr(13) + Chr(10) + "www.ornekbilisim.example", MsgBoxStyle.Information, "Örnek Petworks-6")
    End Sub

    Private Sub btndevir_Click(sender As Object, e As EventArgs) Handles btndevir.Click
        frm_zzdevir.Show()
    End Sub

    Private Sub btnlisans_Click(sender As Object, e As EventArgs) Handles btnlisans.Click
        frm_lisans1.Show()
        frm_lisans1.start()
    End Sub

    Private Sub btnaktive_Click(sender As Object, e As EventArgs) Handles btnaktive.Click
        frm_aktivite.Show()
        frm_aktivite.belirle(lbldiskno.Text)
    End Sub
End Class
