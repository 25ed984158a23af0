Imports System.Data.SqlClient
''' <summary>
''' Fuel stock cards of the current branch (tbl_akrstk). The tree on the left picks a fuel group or
''' a fixed filter; frm_akryeni, frm_akrstoktrans and frm_stokhardok call listeyukle after they
''' change a card.
''' </summary>
Public Class frm_akrliste
    ''' <summary>
    ''' Scratch reference that filtreyukle and gruplaryukle both reuse for the node whose children
    ''' are being added.
    ''' </summary>
    Private cnode As TreeNode
    ''' <summary>
    ''' Row index used while lv1 is filled; it is reset to 0 for each fill and grows with each Add,
    ''' so it always points at the row just added.
    ''' </summary>
    Private ingCount As Integer
    ''' <summary>
    ''' Running totals are kept as strings and summed through `* 1` implicit conversion; listedoldur
    ''' resets all three to "0" before each fill.
    ''' </summary>
    Private genmiktop As String
    Private liAldegerTop As String
    Private liSatDegerTop As String
    Private aramagrup As String

    ''' <summary>
    ''' filtreyukle must run first so that listeyukle has a tree node to read; listedoldur then sets
    ''' lblilk to "1", which lets later tree clicks reload the list.
    ''' </summary>
    Private Sub frm_akrliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        filtreyukle()
        listeyukle()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' The tree's node 0 holds one child per fuel group, and node 1 holds the two fixed filters;
    ''' listeyukle matches nodes by their text, which equals their key here.
    ''' </summary>
    Sub filtreyukle()
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Gruplar", "Tüm Gruplar")
        tv1.Nodes.Add("Diğer", "Diğer")
        gruplaryukle()
        cnode = tv1.Nodes(1)
        cnode.Nodes.Add("ek2", "..Negatif Stoklar")
        cnode.Nodes.Add("ek3", "..Sıfır Bakiye")
        tv1.ExpandAll()
        ' lblilk is still "0", so this selection loads nothing; Load lists all groups next.
        tv1.SelectedNode = tv1.Nodes(0)
    End Sub
    ''' <summary>
    ''' Uses the shared cmd3/dread3 on conS; any error closes both and keeps the groups added so
    ''' far.
    ''' </summary>
    Sub gruplaryukle()
        Try
            cmd3 = New SqlCommand("Select akr_grp From tbl_akrgrp order by akr_grp", conS)
            dread3 = cmd3.ExecuteReader
            Do While dread3.Read
                cnode = tv1.Nodes(0)
                cnode.Nodes.Add(dread3("akr_grp").ToString, dread3("akr_grp").ToString)
            Loop
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            Try
                dread3.Close()
                cmd3.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Lists the cards of the node selected in the tree, or of every group when nothing is
    ''' selected.
    ''' </summary>
    Sub listeyukle()
        Try
            ' With no selected node, SelectedNode is Nothing and reading Text throws, so the catch
            ' falls back to all groups.
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "Tüm Gruplar"
        End Try
        ' "Diğer" only holds the filters, so selecting it keeps the current list unchanged.
        If sclianahtar = "Diğer" Then Exit Sub
        sclianahtar = Trim(sclianahtar)
        aramagrup = ""
        If sclianahtar = "Tüm Gruplar" Then
            sqlex = "Select * From tbl_akrstk where sbid = @sbid order by stk_ad"
        ElseIf sclianahtar = "..Negatif Stoklar" Then
            sqlex = "Select * From tbl_akrstk where sbid = @sbid and miktar_lt < 0 order by miktar_lt"
        ElseIf sclianahtar = "..Sıfır Bakiye" Then
            sqlex = "Select * From tbl_akrstk where sbid = @sbid and miktar_lt = 0 order by stk_ad"
        Else
            ' The group name goes in as a parameter rather than into the SQL text.
            sqlex = "Select * From tbl_akrstk where sbid = @sbid and akr_grp = @grp order by stk_ad"
            aramagrup = sclianahtar
        End If
        listedoldur()
    End Sub
    ''' <summary>
    ''' Runs the query chosen by listeyukle, fills lv1 row by row, then writes the card count and
    ''' three totals to lvtoplam.
    ''' </summary>
    Sub listedoldur()
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Set before the query, so from the first fill onward tv1_AfterSelect reloads on every
        ' selection.
        lblilk.Text = "1"
        genmiktop = "0"
        liAldegerTop = "0"
        liSatDegerTop = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            ' The branch label text becomes @sbid; if it is not numeric, the conversion throws
            ' inside the Try, lv1 stays empty and the totals show zero.
            cmd2.Parameters.AddWithValue("@sbid", CInt(MDI1.lb_sube.Text * 1))
            ' @grp is added for every query, with an empty value when the SQL does not use it.
            cmd2.Parameters.AddWithValue("@grp", aramagrup)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ' Sub-item 1 is the card code and sub-item 2 the name; katdetay and btnhardok read
                ' them by these positions.
                lv1.Items.Add(dread2("akr_grp").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stk_kod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stk_ad").ToString)
                ' Quantities are formatted with "2" and prices with "3" as paraformat's second
                ' argument.
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("miktar_lt").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("miktar_kg").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("aliskdv").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alisfiyat").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("satisfiyat1").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("satisfiyat2").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("birimotv").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tnkkapasite").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("min_miktar").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2("oto_kod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("prjkod").ToString)
                ' Negative stock adds to the litre total but not to the value totals.
                If dread2("miktar_lt").ToString * 1 > 0 Then
                    ' Value is litres times price, for example 100 litres at a purchase price of
                    ' 20.5 adds 2050.
                    liAldegerTop = liAldegerTop * 1 + dread2("miktar_lt").ToString * dread2("alisfiyat").ToString
                    liSatDegerTop = liSatDegerTop * 1 + dread2("miktar_lt").ToString * dread2("satisfiyat1").ToString
                End If
                genmiktop = genmiktop * 1 + dread2("miktar_lt").ToString * 1
                ' A row is shaded when stock is under its minimum, for example 40 litres against a
                ' min_miktar of 50.
                If dread2("miktar_lt").ToString * 1 < dread2("min_miktar").ToString * 1 Then
                    lv1.Items(ingCount).BackColor = Color.FromArgb(250, 230, 230)
                End If
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            Try
                dread2.Close()
                cmd2.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        ' Totals are written even after a failed query, from whatever was summed.
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        toplamliekle("Kart Sayısı", lv1.Items.Count, False)
        toplamliekle("Miktar Toplam (Lt)", genmiktop, False)
        toplamliekle("Alış Değeri", liAldegerTop, True)
        toplamliekle("Satış Değeri", liSatDegerTop, True)
    End Sub
    ''' <summary>
    ''' Adds one name/value row to lvtoplam; parami_ is passed on to paraformat and is True only for
    ''' the two value totals.
    ''' </summary>
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub
    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' While lblilk is still "0" (during the first filtreyukle), selections are ignored.
        If lblilk.Text = "1" Then listeyukle()
    End Sub
    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True)
    End Sub
    ''' <summary>
    ''' mm is 1 only when a row is selected.
    ''' </summary>
    Sub kartsecilimi()
        Try
            ' SelectedItems(0) throws when nothing is selected, which sets mm to 0; kk and mm are
            ' shared fields read outside this method.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        ' The form is shown first and then told to start a new card.
        frm_akryeni.Show()
        frm_akryeni.belirle_yeni()
    End Sub
    Private Sub btndetay_Click(sender As Object, e As EventArgs) Handles btndetay.Click
        katdetay()
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        katdetay()
    End Sub
    Sub katdetay()
        If lv1.Items.Count = 0 Then Exit Sub
        ' mm is cleared first so that a value left over from another form cannot pass the check.
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_akryeni.Show()
        ' The selected row's code and name identify the card to open.
        frm_akryeni.belirle_kartdetay(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub
    Private Sub btnhardok_Click(sender As Object, e As EventArgs) Handles btnhardok.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        ' Type 0 is fuel in frm_stokhardok.
        frm_stokhardok.Show()
        frm_stokhardok.belirle(0, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape closes the form from either the list or the tree.
        If e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True : Me.Close()
    End Sub
    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True : Me.Close()
    End Sub
End Class
