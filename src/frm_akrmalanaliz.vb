' Builds a cost-and-profit table for one stock item from the purchase and sale movements of the
' current branch. Calling belirle or belirle2 fills the purchase list lva and the sale list lvs,
' then taramabasla gives each sale the price of the latest purchase dated on or before it. From
' that price it works out cost and profit. The two fill groups read different movement tables and
' share the row counter ingCount and the command and reader cmd2S and dread2S. The save button
' sends each costed sale row to push_emt_hrkmalkar or push_akr_hrkmalkar, chosen by the lblnerden
' marker that only belirle2 sets.
Imports System.Data.SqlClient
Public Class frm_akrmalanaliz

    ''' <summary>
    ''' Index of the next row being added; each fill method resets it to zero after clearing its
    ''' list, so SubItems go to the row just added.
    ''' </summary>
    Dim ingCount As Decimal

    Dim altarih As Date
    Dim sattarih As Date

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    Private Sub frm_akrmalanaliz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 800
    End Sub

    ''' <summary>
    ''' Uses the tbl_emthrk tables and sets lblnerden to "EMT", which later sends the save to
    ''' emkaydet. The stock code must be in lblstkod before the fill methods run, because their
    ''' queries read it from there.
    ''' </summary>
    Public Sub belirle2(ByVal stkkod_ As String, ByVal stkad_ As String)
        Me.Text = stkad_ & " Maliyet Analizi"
        Me.lblstkod.Text = stkkod_
        lblnerden.Text = "EMT"

        emalislardoldur()
        emsatislardoldur()


        Application.DoEvents()
        taramabasla()
    End Sub
    Public Sub belirle(ByVal stkkod_ As String, ByVal stkad_ As String)
        Me.Text = stkad_ & " Maliyet Analizi"
        Me.lblstkod.Text = stkkod_

        alislardoldur()
        satislardoldur()


        Application.DoEvents()
        taramabasla()
    End Sub
    ''' <summary>
    ''' Rows that no purchase covers keep "?" in columns 4, 5 and 7, and both save paths skip those
    ''' rows.
    ''' </summary>
    Sub taramabasla()
        If lva.Items.Count = 0 Then
            MsgBox("Alış Listesi Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvs.Items.Count = 0 Then
            MsgBox("Satış Listesi Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim b As Integer

        prbar.Maximum = lva.Items.Count
        ' Purchases arrive sorted by date, so each later purchase overwrites the cost of every
        ' sale on or after its date, and the last purchase not after the sale wins. Example:
        ' purchases on day 1 at 10 and day 5 at 12. A sale on day 3 keeps 10, and a sale on day 6
        ' is set to 10, then 12.
        For b = 0 To lva.Items.Count - 1
            prbar.Value = b
            ' Column 1 holds the first ten characters of the date text, converted to Date here for
            ' the comparison.
            altarih = lva.Items(b).SubItems(1).Text

            Dim yb As Integer
            For yb = 0 To lvs.Items.Count - 1
                sattarih = lvs.Items(yb).SubItems(1).Text
                If sattarih >= altarih Then
                    lvs.Items(yb).SubItems(4).Text = lva.Items(b).SubItems(2).Text
                End If
            Next
        Next

        Dim sy As Integer

        prbar.Maximum = lvs.Items.Count
        For sy = 0 To lvs.Items.Count - 1
            prbar.Value = sy
            ' Column 5 is unit cost times quantity (column 2). Column 7 is the sale amount (column
            ' 6) minus that cost. Example: cost 12, quantity 3, amount 45 gives 36 and 9.
            If lvs.Items(sy).SubItems(4).Text <> "?" Then
                lvs.Items(sy).SubItems(5).Text = paraformat(lvs.Items(sy).SubItems(4).Text * lvs.Items(sy).SubItems(2).Text, "3", False)

                lvs.Items(sy).SubItems(7).Text = paraformat((lvs.Items(sy).SubItems(6).Text * 1) - (lvs.Items(sy).SubItems(4).Text * lvs.Items(sy).SubItems(2).Text), "3", False)
            End If
        Next
    End Sub

    Public Sub emsatislardoldur()
        lvs.Items.Clear()
        ingCount = 0
        Try
            ' Only the stock code is a parameter; the branch id is the number in MDI1.lb_sube
            ' turned back into text and placed into the SQL.
            cmd2S = New SqlCommand("Select * from tbl_emthrk where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and stk_kod = @stk_kod and cikan > 0 order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@stk_kod", lblstkod.Text)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read
                ' Transfers, carry-overs and returns are not sales, so GoTo jumps to the label
                ' before End While and no row is added.
                If dread2S.Item("islemtur").ToString = "DepoTransferi" Then
                    GoTo atla
                End If
                If dread2S.Item("islemtur").ToString = "Devir" Then
                    GoTo atla
                End If
                If dread2S.Item("islemtur").ToString = "Emtia İade" Then
                    GoTo atla
                End If

                ' Sale row columns are: 0 code, 1 date, 2 quantity, 3 unit price to 4 places, 4
                ' unit cost, 5 total cost, 6 sale amount, 7 profit, 8 document id. Columns 4, 5
                ' and 7 start as "?" until taramabasla fills them.
                lvs.Items.Add(dread2S.Item("stk_kod").ToString, 0)

                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("tarih").ToString.Substring(0, 10))
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("cikan").ToString * 1)
                lvs.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("islemfiyati").ToString, "4", False))
                lvs.Items(CInt(ingCount)).SubItems.Add("?")
                lvs.Items(CInt(ingCount)).SubItems.Add("?")
                lvs.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("islemfiyati").ToString * dread2S.Item("cikan").ToString, "2", False))
                lvs.Items(CInt(ingCount)).SubItems.Add("?")
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("belgeid").ToString)
                ingCount = ingCount + 1
atla:
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            ' Clearing the list on failure makes taramabasla stop with its empty-list warning
            ' instead of costing a half-filled list.
            lvs.Items.Clear()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub satislardoldur()
        lvs.Items.Clear()
        ingCount = 0
        Try
            ' This is the same layout as emsatislardoldur, but it reads tbl_akrhrk and leaves out
            ' a different set of transaction types.
            cmd2S = New SqlCommand("Select * from tbl_akrhrk where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and stk_kod = @stk_kod and cikan > 0 order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@stk_kod", lblstkod.Text)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read
                If dread2S.Item("islemtur").ToString = "TankerTrn" Then
                    GoTo ata
                End If
                If dread2S.Item("islemtur").ToString = "Stok Transferi" Then
                    GoTo ata
                End If

                lvs.Items.Add(dread2S.Item("stk_kod").ToString, 0)

                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("tarih").ToString.Substring(0, 10))
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("cikan").ToString * 1)
                lvs.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("islemfiyati").ToString, "4", False))
                lvs.Items(CInt(ingCount)).SubItems.Add("?")
                lvs.Items(CInt(ingCount)).SubItems.Add("?")
                lvs.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("islemfiyati").ToString * dread2S.Item("cikan").ToString, "2", False))
                lvs.Items(CInt(ingCount)).SubItems.Add("?")
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("belgeid").ToString)
                ingCount = ingCount + 1
ata:
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            lvs.Items.Clear()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub emalislardoldur()
        lva.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * from tbl_emthrk where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and stk_kod = @stk_kod and giren > 0  order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@stk_kod", lblstkod.Text)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read
                ' Only invoice and carry-over entries count as purchases; other incoming movements
                ' with giren > 0 are read but ignored. Each row keeps code, date and unit price
                ' (column 2), which taramabasla copies into sale column 4.
                If dread2S.Item("islemtur").ToString = "Emtia Faturası" Or dread2S.Item("islemtur").ToString = "Devir" Then
                    lva.Items.Add(dread2S.Item("stk_kod").ToString, 0)

                    lva.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("tarih").ToString.Substring(0, 10))
                    lva.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("islemfiyati").ToString, "4", False))
                    ingCount = ingCount + 1
                End If
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            lva.Items.Clear()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub alislardoldur()
        lva.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * from tbl_akrhrk where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and stk_kod = @stk_kod and giren > 0  order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@stk_kod", lblstkod.Text)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read
                ' The fuel invoice type takes the place of the goods invoice type used in
                ' emalislardoldur.
                If dread2S.Item("islemtur").ToString = "Akaryakıt Faturası" Or dread2S.Item("islemtur").ToString = "Devir" Then
                    lva.Items.Add(dread2S.Item("stk_kod").ToString, 0)

                    lva.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("tarih").ToString.Substring(0, 10))
                    lva.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("islemfiyati").ToString, "4", False))
                    ingCount = ingCount + 1
                End If
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            lva.Items.Clear()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        If lva.Items.Count = 0 Then
            MsgBox("Alış Listesi Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvs.Items.Count = 0 Then
            MsgBox("Satış Listesi Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Disabling the button before the loop stops a second click from sending the same rows
        ' again; the form closes when the loop ends.
        btnkaydet.Enabled = False

        ' Without "EMT" (set by belirle2), the rows go to the tbl_akrhrk-side routine
        ' push_akr_hrkmalkar.
        If lblnerden.Text = "EMT" Then
            emkaydet()
        Else
            Dim sy As Integer
            prbar.Maximum = lvs.Items.Count
            For sy = 0 To lvs.Items.Count - 1
                With lvs.Items(sy)
                    prbar.Value = sy
                    If .SubItems(4).Text <> "?" Then
                        ' Passes the stock code, document id (column 8), unit cost, total cost,
                        ' sale amount and profit.
                        push_akr_hrkmalkar(lblstkod.Text, .SubItems(8).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text)
                    End If
                End With
            Next
            MsgBox("Düzenleme Başarılı !", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' This is the tbl_emthrk counterpart of the loop in btnkaydet_Click, with the same column
    ''' order and the same rule for skipping "?" rows.
    ''' </summary>
    Sub emkaydet()
        Dim sy As Integer
        prbar.Maximum = lvs.Items.Count
        For sy = 0 To lvs.Items.Count - 1
            With lvs.Items(sy)
                prbar.Value = sy
                If .SubItems(4).Text <> "?" Then
                    push_emt_hrkmalkar(lblstkod.Text, .SubItems(8).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text)
                End If
            End With
        Next
        MsgBox("Düzenleme Başarılı !", MsgBoxStyle.Information)
        Me.Close()
    End Sub
End Class
