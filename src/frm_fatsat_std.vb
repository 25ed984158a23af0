' Declares the controls of a data-entry form: text boxes, combo boxes, check boxes, buttons,
' labels, three list views with their column headers and two group boxes. It also declares the
' form's working state, which is mostly String fields plus one Date and one Integer counter. The
' controls are Friend WithEvents, so handlers can attach to them through Handles clauses. The
' state fields are private to the class and are shared by whatever methods the class runs.
Imports C1.Win.C1Report
Imports InposExt.Net
Imports System.Data.SqlServerCe
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_fatsat_std
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly. WithEvents makes VB
    ''' wrap the field in a property, so assigning a new control detaches Handles-bound handlers
    ''' from the old one and attaches them to the new one.
    ''' </summary>
    Friend WithEvents xirsnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents cmbstok As System.Windows.Forms.ComboBox
    Friend WithEvents cmbtip As System.Windows.Forms.ComboBox
    Friend WithEvents xtipx As System.Windows.Forms.ColumnHeader
    Friend WithEvents chk_stk As System.Windows.Forms.CheckBox
    Friend WithEvents chk_chk As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvbilgi As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupSet3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupSet4 As System.Windows.Forms.GroupBox
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xbaslikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdegerx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtchvn As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtchvd As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtchadres As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtchtc As System.Windows.Forms.TextBox
    Friend WithEvents btnfatbilgiguncelle As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents lblchvade As System.Windows.Forms.Label
    Friend WithEvents lblvadeturu As System.Windows.Forms.Label
    Friend WithEvents lblvadegunu As System.Windows.Forms.Label
    Friend WithEvents lblchgrpint1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtchil As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtchilce As System.Windows.Forms.TextBox
    Friend WithEvents lblsttip As System.Windows.Forms.Label
    Friend WithEvents lblstokkod As System.Windows.Forms.Label
    Friend WithEvents lblstguncelsat As System.Windows.Forms.Label
    Friend WithEvents lblstguncelal As System.Windows.Forms.Label
    Friend WithEvents lblstgrpint As System.Windows.Forms.Label
    Friend WithEvents lblsatirkdvtutar As System.Windows.Forms.Label
    Friend WithEvents lblsatirFiyatLitre As System.Windows.Forms.Label
    Friend WithEvents lblasillitre As System.Windows.Forms.Label
    Friend WithEvents lblbarkod As System.Windows.Forms.Label
    Friend WithEvents xbarkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblaltyuvarla As System.Windows.Forms.Label
    Friend WithEvents lblfatid As System.Windows.Forms.Label
    Friend WithEvents chkTPT As System.Windows.Forms.CheckBox
    Friend WithEvents lblchborcyuzde As System.Windows.Forms.Label
    Friend WithEvents lblilkchkod As System.Windows.Forms.Label
    Friend WithEvents lvilk As System.Windows.Forms.ListView
    Friend WithEvents y_kod_y As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_mikk_y As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxxtipxxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Several names under one Dim share the single As clause, so every variable on this line is a
    ''' String. Dim at class level makes them Private, unlike the Friend controls above.
    ''' </summary>
    Dim chbakiye, aravadegun, sonvade, aravadeay, b1sql As String
    ''' <summary>
    ''' These names suggest prices, amounts and litre values, but they are held as Strings, so any
    ''' arithmetic on them needs an explicit numeric conversion first.
    ''' </summary>
    Dim stgelenalfiyat, satirisklitutar, satiraratutar, satirkdvtutar, satirfiyatLitre, satirasillitre As String
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Calling an instance member such as
    ''' Length on one before it is assigned throws a NullReferenceException.
    ''' </summary>
    Dim topara, topara2, topiskontolu, topiskonto, topgenel, yuvtutar, chunvani, kakakod As String
    ''' <summary>
    ''' Nine String fields in three numbered groups of three, each group shaped the same way, so
    ''' code that fills or reads them has to keep the suffixes 1 to 3 aligned.
    ''' </summary>
    Dim c1skod1, c1skod2, c1skod3, c1smik1, c1smik2, c1smik3, c1brf1, c1brf2, c1brf3 As String
    ''' <summary>
    ''' The same rules apply here: these are Strings starting as Nothing, so they need converting
    ''' before use as numbers.
    ''' </summary>
    Dim aktarilacaktoplam, topkdv, yeniiborc As String
    ''' <summary>
    ''' A Date is a value type, so until it is assigned it holds Date.MinValue (midnight, 1 January
    ''' of year 1) rather than Nothing.
    ''' </summary>
    Dim biraysonrasi As Date
    ''' <summary>
    ''' ingCount starts at 0.
    ''' </summary>
    Dim ingCount As Integer

End Class
