Partial Class MDI1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDI1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.tm_stok = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmstok_ak = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmstok_akLST = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmstok_akYeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsttransfer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporakr = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrpakr_1lst = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrpakr_2gsd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrpakr_3gsatg = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrpakr_4gsatg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmrpakr_5gsatg = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrpakr_6gsatg = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrpakr_7gsatg = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrpakr_8gsatg = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmstok_em = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmstok_emLST = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmstok_emYeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.UygulamalarToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmemtsay = New System.Windows.Forms.ToolStripMenuItem()
        Me.cm_emsdtrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmendptrnliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmyenideptrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmbarkfideg = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmraporemt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapem_01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapem_02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapem_03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapem_04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrapem_05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapem_06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapem_07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapem_08 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapem_09 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmstokharfis = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmstokfiyatdeg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmstok_tan = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmstoktan_akgrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmstoktan_emgrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_ch = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmms_gen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmms_liste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmms_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmms_uygul = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmms_u_fyfiyat = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmms_u_ffatura = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmms_u_vadef = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmreporchk = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmchrapgen1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmchrpg2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmchrpg3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmchrpg4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmchrpg5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmchrpg6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmchrpg7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmchrpg8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmchrpg9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmgg_gen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmc_ggliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_ggkyeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmggrapors = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapggliste1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrapggliste2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapggliste3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapggliste4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmprs_gen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmc_pliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmc_yenipers = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmperuygus = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmpermaasak = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporpers = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapprs1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrapprs2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapprs4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapprs5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapprs3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmprk_gen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmc_prkchls = New System.Windows.Forms.ToolStripMenuItem()
        Me.YeniPrkMüşteriKartıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.UygulamalarToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmpchsms = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmgursecpuau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporpchh = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrappch_01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrappch_02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmms_islemler = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmms_i_mahsup = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmms_i_cokmahsup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmms_i_hrkfis = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmch_tan = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmch_tanmsgrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmch_tanmssnf = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmch_tanpchgrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmch_tanprsgrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem67 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsmsgon = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_fat = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmfal_gen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmf_af_alis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmfatal_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfat_akyeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfat_emtyeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmfat_hizmyeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmfsat_gen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmf_sf_lsi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmyenisatfat = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmirs_gen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmf_ir_ilis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmirsal_yenialiss1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmfauy_gen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatkontrol = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporfats = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatrapsat = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatsat_s1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatsat_s2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatsat_s3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmfatsat_h1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatsat_h2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatrapal = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatal_a1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatal_a2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmfatal_e1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatal_e2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmfatal_h1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatal_h2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmar_i1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmar_i2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmar_i3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmar_i4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmfat_don1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfatsat_donsat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_bnk = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmb_h = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmb_hliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmb_hyeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmb_h_haval = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmb_h_kkt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporbnk = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrapbnk_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmrapbnk_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmbnk_tan = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbnk_tangrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_kasa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmk_kasam = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporkasa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapkasa_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapkasa_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapkasa_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrapkasa_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmks_tan = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmks_tkasa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_ceksenet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmcs_cslis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cm_csyeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporseksent = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapceks_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapceks_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapceks_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrapceks_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapceks_4_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrapceks_4_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem63 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrapceks_4_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem64 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrapceks_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_vrd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmv_pm = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmv_pv_plis = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_pvrd_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmv_pv_islem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmparopvrd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_pv_rap1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem65 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_pv_rap2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_pv_rap3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_pv_rap4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_pv_rap5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem68 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmvdetayvsatanal4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmv_mv = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmv_mv_lis = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_m_vrdyeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmv_mv_islem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrapomvrd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_mvrd_r1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_mvrd_r2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_mvrd_sat = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_v_uygl = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyagbosalt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmvrd_tan = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmvrd_tanada = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmvrd_tansayac = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_kartsis = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmksis_vpos = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmksis_yenvprois = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmksis_vprohavu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporvpro = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrap_vpro_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrap_vpro_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrap_vpro_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_vprorapsub = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_vprosub1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_vprosub2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem66 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmrap_vpro_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrap_vpro_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrap_vpro_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmksis_vos = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmvos_krtliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmvosyenikart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmvos_yeniis = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmvos_havuz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmraporvos = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrap_vos1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmrap_vos2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmksis_tan = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmksis_tankampliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmksis_tanvosterm = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_yntm = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyonanalrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyon_analsatis1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyon_genelkar1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyon_gunislem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmyon_netislanl = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyon_islsermat = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmyon_dnmdeger1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyon_dnfiranal1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmyon_aykarlik = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyonkul = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyonku_islem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmyonku_silme = New System.Windows.Forms.ToolStripMenuItem()
        Me.tm_diger = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmhakkinda = New System.Windows.Forms.ToolStripMenuItem()
        Me.SistemBilgisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmgerbilgi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.UygulamalarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmatimobtrn = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsqlscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmgentanim = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmgtan_doviz = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmgtan_kullanici = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmgtan_kulgrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmgtan_ilet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmgtan_sms = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmgtan_mail = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmotoparamet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmmarkasaparamet = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.PrgBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lb_belt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lb_sube = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lb_subead = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lb_kullanici = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlmesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblvt = New System.Windows.Forms.ToolStripLabel()
        Me.Labelfirma = New System.Windows.Forms.ToolStripLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EcrSerialNoComboBox = New System.Windows.Forms.ComboBox()
        Me.ListenIP = New System.Windows.Forms.MaskedTextBox()
        Me.ListenPort = New System.Windows.Forms.NumericUpDown()
        Me.lblstrCN = New System.Windows.Forms.Label()
        Me.lblsms_yetkiligsm = New System.Windows.Forms.Label()
        Me.lblsms_pass = New System.Windows.Forms.Label()
        Me.lblsms_server = New System.Windows.Forms.Label()
        Me.lblsms_user = New System.Windows.Forms.Label()
        Me.lblerr = New System.Windows.Forms.Label()
        Me.labelvarsehir = New System.Windows.Forms.Label()
        Me.chk_xr = New System.Windows.Forms.CheckBox()
        Me.lblkaplakacari = New System.Windows.Forms.Label()
        Me.lblpandurum = New System.Windows.Forms.Label()
        Me.Labelmulti = New System.Windows.Forms.Label()
        Me.lblyetsifre = New System.Windows.Forms.Label()
        Me.Labelposak = New System.Windows.Forms.Label()
        Me.chkvrdip = New System.Windows.Forms.CheckBox()
        Me.Checksil = New System.Windows.Forms.CheckBox()
        Me.Checkduzeltme = New System.Windows.Forms.CheckBox()
        Me.Checkyenikayit = New System.Windows.Forms.CheckBox()
        Me.Checkgecmis = New System.Windows.Forms.CheckBox()
        Me.Labelgrup = New System.Windows.Forms.Label()
        Me.Labelfirmakul = New System.Windows.Forms.Label()
        Me.Labellst = New System.Windows.Forms.Label()
        Me.Labelcon = New System.Windows.Forms.Label()
        Me.Labeldidi = New System.Windows.Forms.Label()
        Me.Labeljanda = New System.Windows.Forms.Label()
        Me.Labeldekadres = New System.Windows.Forms.Label()
        Me.Labeldekbaslik = New System.Windows.Forms.Label()
        Me.Labelakkasa = New System.Windows.Forms.Label()
        Me.Labelffg = New System.Windows.Forms.Label()
        Me.labelil = New System.Windows.Forms.Label()
        Me.Labelakrfire = New System.Windows.Forms.Label()
        Me.Labelbnkmasraf = New System.Windows.Forms.Label()
        Me.Labelfisk = New System.Windows.Forms.Label()
        Me.Labelprsmaasgider = New System.Windows.Forms.Label()
        Me.Labelposgider = New System.Windows.Forms.Label()
        Me.Labeldb_pas = New System.Windows.Forms.Label()
        Me.Labeldb_use = New System.Windows.Forms.Label()
        Me.Labeldb = New System.Windows.Forms.Label()
        Me.Labelkullid = New System.Windows.Forms.Label()
        Me.img32 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelMesaj = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtjannot = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.btnj_sil = New System.Windows.Forms.Button()
        Me.btnj_yenile = New System.Windows.Forms.Button()
        Me.btnj_kaydet = New System.Windows.Forms.Button()
        Me.btnpanAc = New System.Windows.Forms.Button()
        Me.btnpanKapa = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.lblaktive = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelNet = New System.Windows.Forms.Panel()
        Me.Labelprstop = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Labelalcek1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Labelksalkur = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Labelvercek1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Labelcbtop = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Labelbnkal = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Labelemalistop = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Labelakalistop = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Labelcatop = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.cmmnisyenile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Labelnet = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ListenPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMesaj.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PanelNet.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tm_stok, Me.tm_ch, Me.tm_fat, Me.tm_bnk, Me.tm_kasa, Me.tm_ceksenet, Me.tm_vrd, Me.tm_kartsis, Me.tm_yntm, Me.tm_diger})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1297, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'tm_stok
        '
        Me.tm_stok.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmstok_ak, Me.cmstok_em, Me.ToolStripMenuItem1, Me.cmmstokharfis, Me.cmmstokfiyatdeg, Me.ToolStripMenuItem36, Me.cmstok_tan})
        Me.tm_stok.Name = "tm_stok"
        Me.tm_stok.Size = New System.Drawing.Size(42, 20)
        Me.tm_stok.Text = "&Stok"
        '
        'cmstok_ak
        '
        Me.cmstok_ak.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmstok_akLST, Me.cmstok_akYeni, Me.ToolStripMenuItem27, Me.cmmsttransfer, Me.ToolStripMenuItem29, Me.cmmraporakr})
        Me.cmstok_ak.Image = CType(resources.GetObject("cmstok_ak.Image"), System.Drawing.Image)
        Me.cmstok_ak.Name = "cmstok_ak"
        Me.cmstok_ak.Size = New System.Drawing.Size(165, 22)
        Me.cmstok_ak.Text = "Akaryakıt Stokları"
        '
        'cmstok_akLST
        '
        Me.cmstok_akLST.Image = CType(resources.GetObject("cmstok_akLST.Image"), System.Drawing.Image)
        Me.cmstok_akLST.Name = "cmstok_akLST"
        Me.cmstok_akLST.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.cmstok_akLST.Size = New System.Drawing.Size(174, 22)
        Me.cmstok_akLST.Text = "Stok Listesi"
        '
        'cmstok_akYeni
        '
        Me.cmstok_akYeni.Name = "cmstok_akYeni"
        Me.cmstok_akYeni.Size = New System.Drawing.Size(174, 22)
        Me.cmstok_akYeni.Text = "Yeni Stok Kartı"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(171, 6)
        '
        'cmmsttransfer
        '
        Me.cmmsttransfer.Name = "cmmsttransfer"
        Me.cmmsttransfer.Size = New System.Drawing.Size(174, 22)
        Me.cmmsttransfer.Text = "Stok Transferi"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(171, 6)
        '
        'cmmraporakr
        '
        Me.cmmraporakr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmrpakr_1lst, Me.cmrpakr_2gsd, Me.cmrpakr_3gsatg, Me.cmrpakr_4gsatg, Me.ToolStripMenuItem57, Me.cmrpakr_5gsatg, Me.cmrpakr_6gsatg, Me.cmrpakr_7gsatg, Me.cmrpakr_8gsatg})
        Me.cmmraporakr.Image = CType(resources.GetObject("cmmraporakr.Image"), System.Drawing.Image)
        Me.cmmraporakr.Name = "cmmraporakr"
        Me.cmmraporakr.Size = New System.Drawing.Size(174, 22)
        Me.cmmraporakr.Text = "Raporlar"
        '
        'cmrpakr_1lst
        '
        Me.cmrpakr_1lst.Name = "cmrpakr_1lst"
        Me.cmrpakr_1lst.Size = New System.Drawing.Size(246, 22)
        Me.cmrpakr_1lst.Text = "Akaryakıt Stok Listesi"
        '
        'cmrpakr_2gsd
        '
        Me.cmrpakr_2gsd.Name = "cmrpakr_2gsd"
        Me.cmrpakr_2gsd.Size = New System.Drawing.Size(246, 22)
        Me.cmrpakr_2gsd.Text = "Güncel Stok Değerleri (Alış/Satış)"
        '
        'cmrpakr_3gsatg
        '
        Me.cmrpakr_3gsatg.Name = "cmrpakr_3gsatg"
        Me.cmrpakr_3gsatg.Size = New System.Drawing.Size(246, 22)
        Me.cmrpakr_3gsatg.Text = "Güncel Stok Değerleri (Satış)"
        '
        'cmrpakr_4gsatg
        '
        Me.cmrpakr_4gsatg.Name = "cmrpakr_4gsatg"
        Me.cmrpakr_4gsatg.Size = New System.Drawing.Size(246, 22)
        Me.cmrpakr_4gsatg.Text = "Dönemsel İşlem Analizi"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(243, 6)
        '
        'cmrpakr_5gsatg
        '
        Me.cmrpakr_5gsatg.Name = "cmrpakr_5gsatg"
        Me.cmrpakr_5gsatg.Size = New System.Drawing.Size(246, 22)
        Me.cmrpakr_5gsatg.Text = "Aylık Kar Analizi"
        '
        'cmrpakr_6gsatg
        '
        Me.cmrpakr_6gsatg.Enabled = False
        Me.cmrpakr_6gsatg.Name = "cmrpakr_6gsatg"
        Me.cmrpakr_6gsatg.Size = New System.Drawing.Size(246, 22)
        Me.cmrpakr_6gsatg.Text = "Az/Çok Satılan Ürünler"
        '
        'cmrpakr_7gsatg
        '
        Me.cmrpakr_7gsatg.Name = "cmrpakr_7gsatg"
        Me.cmrpakr_7gsatg.Size = New System.Drawing.Size(246, 22)
        Me.cmrpakr_7gsatg.Text = "Alış/Satış Fiyat Listesi"
        '
        'cmrpakr_8gsatg
        '
        Me.cmrpakr_8gsatg.Name = "cmrpakr_8gsatg"
        Me.cmrpakr_8gsatg.Size = New System.Drawing.Size(246, 22)
        Me.cmrpakr_8gsatg.Text = "Tedarikci Listesi"
        '
        'cmstok_em
        '
        Me.cmstok_em.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmstok_emLST, Me.cmstok_emYeni, Me.ToolStripMenuItem5, Me.UygulamalarToolStripMenuItem4, Me.cmmraporemt})
        Me.cmstok_em.Name = "cmstok_em"
        Me.cmstok_em.Size = New System.Drawing.Size(165, 22)
        Me.cmstok_em.Text = "Emtia Stokları"
        '
        'cmstok_emLST
        '
        Me.cmstok_emLST.Image = CType(resources.GetObject("cmstok_emLST.Image"), System.Drawing.Image)
        Me.cmstok_emLST.Name = "cmstok_emLST"
        Me.cmstok_emLST.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.cmstok_emLST.Size = New System.Drawing.Size(172, 22)
        Me.cmstok_emLST.Text = "Stok Listesi"
        '
        'cmstok_emYeni
        '
        Me.cmstok_emYeni.Name = "cmstok_emYeni"
        Me.cmstok_emYeni.Size = New System.Drawing.Size(172, 22)
        Me.cmstok_emYeni.Text = "Yeni Stok Kartı"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(169, 6)
        '
        'UygulamalarToolStripMenuItem4
        '
        Me.UygulamalarToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmemtsay, Me.cm_emsdtrans, Me.ToolStripMenuItem28, Me.cmmbarkfideg})
        Me.UygulamalarToolStripMenuItem4.Image = CType(resources.GetObject("UygulamalarToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.UygulamalarToolStripMenuItem4.Name = "UygulamalarToolStripMenuItem4"
        Me.UygulamalarToolStripMenuItem4.Size = New System.Drawing.Size(172, 22)
        Me.UygulamalarToolStripMenuItem4.Text = "Uygulamalar"
        '
        'cmmemtsay
        '
        Me.cmmemtsay.Name = "cmmemtsay"
        Me.cmmemtsay.Size = New System.Drawing.Size(206, 22)
        Me.cmmemtsay.Text = "Sayım"
        '
        'cm_emsdtrans
        '
        Me.cm_emsdtrans.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmendptrnliste, Me.ToolStripMenuItem4, Me.cmmyenideptrans})
        Me.cm_emsdtrans.Name = "cm_emsdtrans"
        Me.cm_emsdtrans.Size = New System.Drawing.Size(206, 22)
        Me.cm_emsdtrans.Text = "Depo Transferi"
        '
        'cmmendptrnliste
        '
        Me.cmmendptrnliste.Name = "cmmendptrnliste"
        Me.cmmendptrnliste.Size = New System.Drawing.Size(174, 22)
        Me.cmmendptrnliste.Text = "Transferler Listesi"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(171, 6)
        '
        'cmmyenideptrans
        '
        Me.cmmyenideptrans.Name = "cmmyenideptrans"
        Me.cmmyenideptrans.Size = New System.Drawing.Size(174, 22)
        Me.cmmyenideptrans.Text = "Yeni Depo Transferi"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(203, 6)
        '
        'cmmbarkfideg
        '
        Me.cmmbarkfideg.Image = CType(resources.GetObject("cmmbarkfideg.Image"), System.Drawing.Image)
        Me.cmmbarkfideg.Name = "cmmbarkfideg"
        Me.cmmbarkfideg.Size = New System.Drawing.Size(206, 22)
        Me.cmmbarkfideg.Text = "Barkodlu Fiyat Değişikliği"
        '
        'cmmraporemt
        '
        Me.cmmraporemt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrapem_01, Me.cmmrapem_02, Me.cmmrapem_03, Me.cmmrapem_04, Me.ToolStripMenuItem58, Me.cmmrapem_05, Me.cmmrapem_06, Me.cmmrapem_07, Me.cmmrapem_08, Me.cmmrapem_09})
        Me.cmmraporemt.Image = CType(resources.GetObject("cmmraporemt.Image"), System.Drawing.Image)
        Me.cmmraporemt.Name = "cmmraporemt"
        Me.cmmraporemt.Size = New System.Drawing.Size(172, 22)
        Me.cmmraporemt.Text = "Raporlar"
        '
        'cmmrapem_01
        '
        Me.cmmrapem_01.Name = "cmmrapem_01"
        Me.cmmrapem_01.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_01.Text = "Emtia Stok Listesi"
        '
        'cmmrapem_02
        '
        Me.cmmrapem_02.Name = "cmmrapem_02"
        Me.cmmrapem_02.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_02.Text = "Emtia Stok Listesi (Grup Seçimli)"
        '
        'cmmrapem_03
        '
        Me.cmmrapem_03.Name = "cmmrapem_03"
        Me.cmmrapem_03.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_03.Text = "Güncel Stok Değerleri (Alış/Satış)"
        '
        'cmmrapem_04
        '
        Me.cmmrapem_04.Name = "cmmrapem_04"
        Me.cmmrapem_04.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_04.Text = "Güncel Stok Değerleri (Satış)"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(243, 6)
        '
        'cmmrapem_05
        '
        Me.cmmrapem_05.Name = "cmmrapem_05"
        Me.cmmrapem_05.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_05.Text = "Sipariş Listesi"
        '
        'cmmrapem_06
        '
        Me.cmmrapem_06.Enabled = False
        Me.cmmrapem_06.Name = "cmmrapem_06"
        Me.cmmrapem_06.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_06.Text = "Az/Çok Satılan Ürünler"
        '
        'cmmrapem_07
        '
        Me.cmmrapem_07.Name = "cmmrapem_07"
        Me.cmmrapem_07.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_07.Text = "Emtia Sayım Şablonu"
        '
        'cmmrapem_08
        '
        Me.cmmrapem_08.Name = "cmmrapem_08"
        Me.cmmrapem_08.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_08.Text = "Alış/Satış Fiyat Listesi"
        '
        'cmmrapem_09
        '
        Me.cmmrapem_09.Name = "cmmrapem_09"
        Me.cmmrapem_09.Size = New System.Drawing.Size(246, 22)
        Me.cmmrapem_09.Text = "Tedarikci Listesi"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(162, 6)
        '
        'cmmstokharfis
        '
        Me.cmmstokharfis.Image = CType(resources.GetObject("cmmstokharfis.Image"), System.Drawing.Image)
        Me.cmmstokharfis.Name = "cmmstokharfis"
        Me.cmmstokharfis.Size = New System.Drawing.Size(165, 22)
        Me.cmmstokharfis.Text = "Stok Hareket Fişi"
        '
        'cmmstokfiyatdeg
        '
        Me.cmmstokfiyatdeg.Image = CType(resources.GetObject("cmmstokfiyatdeg.Image"), System.Drawing.Image)
        Me.cmmstokfiyatdeg.Name = "cmmstokfiyatdeg"
        Me.cmmstokfiyatdeg.Size = New System.Drawing.Size(165, 22)
        Me.cmmstokfiyatdeg.Text = "Fiyat Değişikliği"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(162, 6)
        '
        'cmstok_tan
        '
        Me.cmstok_tan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmstoktan_akgrp, Me.cmstoktan_emgrp})
        Me.cmstok_tan.Image = CType(resources.GetObject("cmstok_tan.Image"), System.Drawing.Image)
        Me.cmstok_tan.Name = "cmstok_tan"
        Me.cmstok_tan.Size = New System.Drawing.Size(165, 22)
        Me.cmstok_tan.Text = "Tanımlar"
        '
        'cmstoktan_akgrp
        '
        Me.cmstoktan_akgrp.Name = "cmstoktan_akgrp"
        Me.cmstoktan_akgrp.Size = New System.Drawing.Size(194, 22)
        Me.cmstoktan_akgrp.Text = "Akaryakıt Stok Grupları"
        '
        'cmstoktan_emgrp
        '
        Me.cmstoktan_emgrp.Name = "cmstoktan_emgrp"
        Me.cmstoktan_emgrp.Size = New System.Drawing.Size(194, 22)
        Me.cmstoktan_emgrp.Text = "Emtia Stok Grupları"
        '
        'tm_ch
        '
        Me.tm_ch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmms_gen, Me.cmgg_gen, Me.cmprs_gen, Me.cmprk_gen, Me.ToolStripMenuItem2, Me.cmms_islemler, Me.cmch_tan, Me.ToolStripMenuItem67, Me.cmmsmsgon})
        Me.tm_ch.Name = "tm_ch"
        Me.tm_ch.Size = New System.Drawing.Size(40, 20)
        Me.tm_ch.Text = "&Cari"
        '
        'cmms_gen
        '
        Me.cmms_gen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmms_liste, Me.cmms_yeni, Me.ToolStripMenuItem6, Me.cmms_uygul, Me.ToolStripMenuItem35, Me.cmmreporchk})
        Me.cmms_gen.Image = CType(resources.GetObject("cmms_gen.Image"), System.Drawing.Image)
        Me.cmms_gen.Name = "cmms_gen"
        Me.cmms_gen.Size = New System.Drawing.Size(185, 22)
        Me.cmms_gen.Text = "Müşteri ve Satıcılar"
        '
        'cmms_liste
        '
        Me.cmms_liste.Name = "cmms_liste"
        Me.cmms_liste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.cmms_liste.Size = New System.Drawing.Size(227, 22)
        Me.cmms_liste.Text = "Müşteri-Satıcı Listesi"
        '
        'cmms_yeni
        '
        Me.cmms_yeni.Name = "cmms_yeni"
        Me.cmms_yeni.Size = New System.Drawing.Size(227, 22)
        Me.cmms_yeni.Text = "Yeni Müşteri-Satıcı Kartı"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(224, 6)
        '
        'cmms_uygul
        '
        Me.cmms_uygul.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmms_u_fyfiyat, Me.cmms_u_ffatura, Me.ToolStripMenuItem30, Me.cmms_u_vadef})
        Me.cmms_uygul.Name = "cmms_uygul"
        Me.cmms_uygul.Size = New System.Drawing.Size(227, 22)
        Me.cmms_uygul.Text = "Uygulamalar"
        '
        'cmms_u_fyfiyat
        '
        Me.cmms_u_fyfiyat.Name = "cmms_u_fyfiyat"
        Me.cmms_u_fyfiyat.Size = New System.Drawing.Size(160, 22)
        Me.cmms_u_fyfiyat.Text = "Fişlere Yeni Fiyat"
        '
        'cmms_u_ffatura
        '
        Me.cmms_u_ffatura.Name = "cmms_u_ffatura"
        Me.cmms_u_ffatura.Size = New System.Drawing.Size(160, 22)
        Me.cmms_u_ffatura.Text = "Fişlerden Fatura"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(157, 6)
        '
        'cmms_u_vadef
        '
        Me.cmms_u_vadef.Name = "cmms_u_vadef"
        Me.cmms_u_vadef.Size = New System.Drawing.Size(160, 22)
        Me.cmms_u_vadef.Text = "Vade Farkı "
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(224, 6)
        '
        'cmmreporchk
        '
        Me.cmmreporchk.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmchrapgen1, Me.ToolStripMenuItem51, Me.cmmchrpg2, Me.cmmchrpg3, Me.cmmchrpg4, Me.cmmchrpg5, Me.ToolStripMenuItem59, Me.cmmchrpg6, Me.cmmchrpg7, Me.cmmchrpg8, Me.cmmchrpg9})
        Me.cmmreporchk.Image = CType(resources.GetObject("cmmreporchk.Image"), System.Drawing.Image)
        Me.cmmreporchk.Name = "cmmreporchk"
        Me.cmmreporchk.Size = New System.Drawing.Size(227, 22)
        Me.cmmreporchk.Text = "Raporlar"
        '
        'cmmchrapgen1
        '
        Me.cmmchrapgen1.Name = "cmmchrapgen1"
        Me.cmmchrapgen1.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrapgen1.Text = "Genel Bakiye Raporu"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(237, 6)
        '
        'cmmchrpg2
        '
        Me.cmmchrpg2.Name = "cmmchrpg2"
        Me.cmmchrpg2.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrpg2.Text = "İletişim Listesi"
        '
        'cmmchrpg3
        '
        Me.cmmchrpg3.Name = "cmmchrpg3"
        Me.cmmchrpg3.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrpg3.Text = "Etiket İletişim Adresleri"
        '
        'cmmchrpg4
        '
        Me.cmmchrpg4.Name = "cmmchrpg4"
        Me.cmmchrpg4.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrpg4.Text = "Seçimli Bakiye Raporu"
        '
        'cmmchrpg5
        '
        Me.cmmchrpg5.Name = "cmmchrpg5"
        Me.cmmchrpg5.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrpg5.Text = "Limit Aşım Raporu (Cari Hesap)"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(237, 6)
        '
        'cmmchrpg6
        '
        Me.cmmchrpg6.Name = "cmmchrpg6"
        Me.cmmchrpg6.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrpg6.Text = "İşlemler Analizi"
        '
        'cmmchrpg7
        '
        Me.cmmchrpg7.Name = "cmmchrpg7"
        Me.cmmchrpg7.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrpg7.Text = "Ödenmemiş Borç Fişleri"
        '
        'cmmchrpg8
        '
        Me.cmmchrpg8.Enabled = False
        Me.cmmchrpg8.Name = "cmmchrpg8"
        Me.cmmchrpg8.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrpg8.Text = "Toplu Hareket Dökümü"
        '
        'cmmchrpg9
        '
        Me.cmmchrpg9.Enabled = False
        Me.cmmchrpg9.Name = "cmmchrpg9"
        Me.cmmchrpg9.Size = New System.Drawing.Size(240, 22)
        Me.cmmchrpg9.Text = "Durağan Cari Hesaplar"
        '
        'cmgg_gen
        '
        Me.cmgg_gen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmc_ggliste, Me.cmm_ggkyeni, Me.ToolStripMenuItem37, Me.cmmggrapors})
        Me.cmgg_gen.Name = "cmgg_gen"
        Me.cmgg_gen.Size = New System.Drawing.Size(185, 22)
        Me.cmgg_gen.Text = "Gelir ve Giderler"
        '
        'cmc_ggliste
        '
        Me.cmc_ggliste.Name = "cmc_ggliste"
        Me.cmc_ggliste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.cmc_ggliste.Size = New System.Drawing.Size(208, 22)
        Me.cmc_ggliste.Text = "Gelir-Gider Listesi"
        '
        'cmm_ggkyeni
        '
        Me.cmm_ggkyeni.Name = "cmm_ggkyeni"
        Me.cmm_ggkyeni.Size = New System.Drawing.Size(208, 22)
        Me.cmm_ggkyeni.Text = "Yeni Gelir-Gider Kartı"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(205, 6)
        '
        'cmmggrapors
        '
        Me.cmmggrapors.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrapggliste1, Me.ToolStripMenuItem52, Me.cmmrapggliste2, Me.cmmrapggliste3, Me.cmmrapggliste4})
        Me.cmmggrapors.Image = CType(resources.GetObject("cmmggrapors.Image"), System.Drawing.Image)
        Me.cmmggrapors.Name = "cmmggrapors"
        Me.cmmggrapors.Size = New System.Drawing.Size(208, 22)
        Me.cmmggrapors.Text = "Raporlar"
        '
        'cmmrapggliste1
        '
        Me.cmmrapggliste1.Name = "cmmrapggliste1"
        Me.cmmrapggliste1.Size = New System.Drawing.Size(196, 22)
        Me.cmmrapggliste1.Text = "Gelir-Gider Listesi"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(193, 6)
        '
        'cmmrapggliste2
        '
        Me.cmmrapggliste2.Name = "cmmrapggliste2"
        Me.cmmrapggliste2.Size = New System.Drawing.Size(196, 22)
        Me.cmmrapggliste2.Text = "Dönemsel Gider Analizi"
        '
        'cmmrapggliste3
        '
        Me.cmmrapggliste3.Name = "cmmrapggliste3"
        Me.cmmrapggliste3.Size = New System.Drawing.Size(196, 22)
        Me.cmmrapggliste3.Text = "Dönemsel Gelir Analizi"
        '
        'cmmrapggliste4
        '
        Me.cmmrapggliste4.Name = "cmmrapggliste4"
        Me.cmmrapggliste4.Size = New System.Drawing.Size(196, 22)
        Me.cmmrapggliste4.Text = "Dönemsel Genel Analiz"
        '
        'cmprs_gen
        '
        Me.cmprs_gen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmc_pliste, Me.cmc_yenipers, Me.ToolStripMenuItem8, Me.cmmperuygus, Me.ToolStripMenuItem38, Me.cmmraporpers})
        Me.cmprs_gen.Image = CType(resources.GetObject("cmprs_gen.Image"), System.Drawing.Image)
        Me.cmprs_gen.Name = "cmprs_gen"
        Me.cmprs_gen.Size = New System.Drawing.Size(185, 22)
        Me.cmprs_gen.Text = "Personeller"
        '
        'cmc_pliste
        '
        Me.cmc_pliste.Name = "cmc_pliste"
        Me.cmc_pliste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.cmc_pliste.Size = New System.Drawing.Size(195, 22)
        Me.cmc_pliste.Text = "Personel Listesi"
        '
        'cmc_yenipers
        '
        Me.cmc_yenipers.Name = "cmc_yenipers"
        Me.cmc_yenipers.Size = New System.Drawing.Size(195, 22)
        Me.cmc_yenipers.Text = "Yeni Personel Kartı"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(192, 6)
        '
        'cmmperuygus
        '
        Me.cmmperuygus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmpermaasak})
        Me.cmmperuygus.Name = "cmmperuygus"
        Me.cmmperuygus.Size = New System.Drawing.Size(195, 22)
        Me.cmmperuygus.Text = "Uygulamalar"
        '
        'cmmpermaasak
        '
        Me.cmmpermaasak.Name = "cmmpermaasak"
        Me.cmmpermaasak.Size = New System.Drawing.Size(150, 22)
        Me.cmmpermaasak.Text = "Maaş Aktarımı"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(192, 6)
        '
        'cmmraporpers
        '
        Me.cmmraporpers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrapprs1, Me.ToolStripMenuItem53, Me.cmmrapprs2, Me.cmmrapprs4, Me.cmmrapprs5, Me.cmmrapprs3})
        Me.cmmraporpers.Image = CType(resources.GetObject("cmmraporpers.Image"), System.Drawing.Image)
        Me.cmmraporpers.Name = "cmmraporpers"
        Me.cmmraporpers.Size = New System.Drawing.Size(195, 22)
        Me.cmmraporpers.Text = "Raporlar"
        '
        'cmmrapprs1
        '
        Me.cmmrapprs1.Name = "cmmrapprs1"
        Me.cmmrapprs1.Size = New System.Drawing.Size(212, 22)
        Me.cmmrapprs1.Text = "Personel Bakiye Listesi"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(209, 6)
        '
        'cmmrapprs2
        '
        Me.cmmrapprs2.Name = "cmmrapprs2"
        Me.cmmrapprs2.Size = New System.Drawing.Size(212, 22)
        Me.cmmrapprs2.Text = "Dönemsel İşlemler Raporu"
        '
        'cmmrapprs4
        '
        Me.cmmrapprs4.Enabled = False
        Me.cmmrapprs4.Name = "cmmrapprs4"
        Me.cmmrapprs4.Size = New System.Drawing.Size(212, 22)
        Me.cmmrapprs4.Text = "P.Vrd Performans Raporu"
        '
        'cmmrapprs5
        '
        Me.cmmrapprs5.Name = "cmmrapprs5"
        Me.cmmrapprs5.Size = New System.Drawing.Size(212, 22)
        Me.cmmrapprs5.Text = "M.Vrd Performans Raporu"
        '
        'cmmrapprs3
        '
        Me.cmmrapprs3.Name = "cmmrapprs3"
        Me.cmmrapprs3.Size = New System.Drawing.Size(212, 22)
        Me.cmmrapprs3.Text = "Maaş / Avans Analizi"
        '
        'cmprk_gen
        '
        Me.cmprk_gen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmc_prkchls, Me.YeniPrkMüşteriKartıToolStripMenuItem, Me.ToolStripMenuItem9, Me.UygulamalarToolStripMenuItem3, Me.ToolStripMenuItem39, Me.cmmraporpchh})
        Me.cmprk_gen.Name = "cmprk_gen"
        Me.cmprk_gen.Size = New System.Drawing.Size(185, 22)
        Me.cmprk_gen.Text = "Perakende Müşteriler"
        '
        'cmc_prkchls
        '
        Me.cmc_prkchls.Name = "cmc_prkchls"
        Me.cmc_prkchls.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.cmc_prkchls.Size = New System.Drawing.Size(212, 22)
        Me.cmc_prkchls.Text = "Prk.Müşteri Listesi"
        '
        'YeniPrkMüşteriKartıToolStripMenuItem
        '
        Me.YeniPrkMüşteriKartıToolStripMenuItem.Name = "YeniPrkMüşteriKartıToolStripMenuItem"
        Me.YeniPrkMüşteriKartıToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.YeniPrkMüşteriKartıToolStripMenuItem.Text = "Yeni Prk.Müşteri Kartı"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(209, 6)
        '
        'UygulamalarToolStripMenuItem3
        '
        Me.UygulamalarToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmpchsms, Me.cmmgursecpuau})
        Me.UygulamalarToolStripMenuItem3.Name = "UygulamalarToolStripMenuItem3"
        Me.UygulamalarToolStripMenuItem3.Size = New System.Drawing.Size(212, 22)
        Me.UygulamalarToolStripMenuItem3.Text = "Uygulamalar"
        '
        'cmmpchsms
        '
        Me.cmmpchsms.Name = "cmmpchsms"
        Me.cmmpchsms.Size = New System.Drawing.Size(236, 22)
        Me.cmmpchsms.Text = "SMS Gönder"
        '
        'cmmgursecpuau
        '
        Me.cmmgursecpuau.Enabled = False
        Me.cmmgursecpuau.Name = "cmmgursecpuau"
        Me.cmmgursecpuau.Size = New System.Drawing.Size(236, 22)
        Me.cmmgursecpuau.Text = "Grup Seçimli Puan Uygulaması"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(209, 6)
        '
        'cmmraporpchh
        '
        Me.cmmraporpchh.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrappch_01, Me.cmmrappch_02})
        Me.cmmraporpchh.Image = CType(resources.GetObject("cmmraporpchh.Image"), System.Drawing.Image)
        Me.cmmraporpchh.Name = "cmmraporpchh"
        Me.cmmraporpchh.Size = New System.Drawing.Size(212, 22)
        Me.cmmraporpchh.Text = "Raporlar"
        '
        'cmmrappch_01
        '
        Me.cmmrappch_01.Name = "cmmrappch_01"
        Me.cmmrappch_01.Size = New System.Drawing.Size(189, 22)
        Me.cmmrappch_01.Text = "Perakende C/H Listesi"
        '
        'cmmrappch_02
        '
        Me.cmmrappch_02.Name = "cmmrappch_02"
        Me.cmmrappch_02.Size = New System.Drawing.Size(189, 22)
        Me.cmmrappch_02.Text = "P.C/H Puan Bakiyeleri"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(182, 6)
        '
        'cmms_islemler
        '
        Me.cmms_islemler.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmms_i_mahsup, Me.cmms_i_cokmahsup, Me.ToolStripMenuItem31, Me.cmms_i_hrkfis})
        Me.cmms_islemler.Name = "cmms_islemler"
        Me.cmms_islemler.Size = New System.Drawing.Size(185, 22)
        Me.cmms_islemler.Text = "İşlemler"
        '
        'cmms_i_mahsup
        '
        Me.cmms_i_mahsup.Name = "cmms_i_mahsup"
        Me.cmms_i_mahsup.Size = New System.Drawing.Size(198, 22)
        Me.cmms_i_mahsup.Text = "Mahsup Fişi"
        '
        'cmms_i_cokmahsup
        '
        Me.cmms_i_cokmahsup.Name = "cmms_i_cokmahsup"
        Me.cmms_i_cokmahsup.Size = New System.Drawing.Size(198, 22)
        Me.cmms_i_cokmahsup.Text = "Çoklu Mahsup Fişi"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(195, 6)
        '
        'cmms_i_hrkfis
        '
        Me.cmms_i_hrkfis.Name = "cmms_i_hrkfis"
        Me.cmms_i_hrkfis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.cmms_i_hrkfis.Size = New System.Drawing.Size(198, 22)
        Me.cmms_i_hrkfis.Text = "C/H Hareket Fişi"
        '
        'cmch_tan
        '
        Me.cmch_tan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmch_tanmsgrp, Me.cmch_tanmssnf, Me.ToolStripMenuItem3, Me.cmch_tanpchgrp, Me.cmch_tanprsgrp})
        Me.cmch_tan.Image = CType(resources.GetObject("cmch_tan.Image"), System.Drawing.Image)
        Me.cmch_tan.Name = "cmch_tan"
        Me.cmch_tan.Size = New System.Drawing.Size(185, 22)
        Me.cmch_tan.Text = "Tanımlar"
        '
        'cmch_tanmsgrp
        '
        Me.cmch_tanmsgrp.Name = "cmch_tanmsgrp"
        Me.cmch_tanmsgrp.Size = New System.Drawing.Size(199, 22)
        Me.cmch_tanmsgrp.Text = "Müşteri-Satıcı Grupları"
        '
        'cmch_tanmssnf
        '
        Me.cmch_tanmssnf.Name = "cmch_tanmssnf"
        Me.cmch_tanmssnf.Size = New System.Drawing.Size(199, 22)
        Me.cmch_tanmssnf.Text = "Müşteri-Satıcı Sınıfları"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(196, 6)
        '
        'cmch_tanpchgrp
        '
        Me.cmch_tanpchgrp.Name = "cmch_tanpchgrp"
        Me.cmch_tanpchgrp.Size = New System.Drawing.Size(199, 22)
        Me.cmch_tanpchgrp.Text = "Perakende C/H Grupları"
        '
        'cmch_tanprsgrp
        '
        Me.cmch_tanprsgrp.Name = "cmch_tanprsgrp"
        Me.cmch_tanprsgrp.Size = New System.Drawing.Size(199, 22)
        Me.cmch_tanprsgrp.Text = "Personel Grupları"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(182, 6)
        '
        'cmmsmsgon
        '
        Me.cmmsmsgon.Name = "cmmsmsgon"
        Me.cmmsmsgon.Size = New System.Drawing.Size(185, 22)
        Me.cmmsmsgon.Text = "SMS Gönder"
        '
        'tm_fat
        '
        Me.tm_fat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmfal_gen, Me.cmfsat_gen, Me.ToolStripMenuItem10, Me.cmirs_gen, Me.cmfauy_gen, Me.ToolStripMenuItem40, Me.cmmraporfats})
        Me.tm_fat.Name = "tm_fat"
        Me.tm_fat.Size = New System.Drawing.Size(99, 20)
        Me.tm_fat.Text = "&Fatura - İrsaliye"
        '
        'cmfal_gen
        '
        Me.cmfal_gen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmf_af_alis, Me.ToolStripMenuItem19, Me.cmmfatal_yeni})
        Me.cmfal_gen.Image = CType(resources.GetObject("cmfal_gen.Image"), System.Drawing.Image)
        Me.cmfal_gen.Name = "cmfal_gen"
        Me.cmfal_gen.Size = New System.Drawing.Size(150, 22)
        Me.cmfal_gen.Text = "Alış Faturaları"
        '
        'cmf_af_alis
        '
        Me.cmf_af_alis.Image = CType(resources.GetObject("cmf_af_alis.Image"), System.Drawing.Image)
        Me.cmf_af_alis.Name = "cmf_af_alis"
        Me.cmf_af_alis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.cmf_af_alis.Size = New System.Drawing.Size(220, 22)
        Me.cmf_af_alis.Text = "Alış Faturaları Listesi"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(217, 6)
        '
        'cmmfatal_yeni
        '
        Me.cmmfatal_yeni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmfat_akyeni, Me.cmmfat_emtyeni, Me.ToolStripMenuItem23, Me.cmmfat_hizmyeni})
        Me.cmmfatal_yeni.Name = "cmmfatal_yeni"
        Me.cmmfatal_yeni.Size = New System.Drawing.Size(220, 22)
        Me.cmmfatal_yeni.Text = "Yeni "
        '
        'cmmfat_akyeni
        '
        Me.cmmfat_akyeni.Name = "cmmfat_akyeni"
        Me.cmmfat_akyeni.Size = New System.Drawing.Size(189, 22)
        Me.cmmfat_akyeni.Text = "Akaryakıt Alış Faturası"
        '
        'cmmfat_emtyeni
        '
        Me.cmmfat_emtyeni.Name = "cmmfat_emtyeni"
        Me.cmmfat_emtyeni.Size = New System.Drawing.Size(189, 22)
        Me.cmmfat_emtyeni.Text = "Emtia Alış Faturası"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(186, 6)
        '
        'cmmfat_hizmyeni
        '
        Me.cmmfat_hizmyeni.Name = "cmmfat_hizmyeni"
        Me.cmmfat_hizmyeni.Size = New System.Drawing.Size(189, 22)
        Me.cmmfat_hizmyeni.Text = "Hizmet Alış Faturası"
        '
        'cmfsat_gen
        '
        Me.cmfsat_gen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmf_sf_lsi, Me.ToolStripMenuItem20, Me.cmmyenisatfat})
        Me.cmfsat_gen.Image = CType(resources.GetObject("cmfsat_gen.Image"), System.Drawing.Image)
        Me.cmfsat_gen.Name = "cmfsat_gen"
        Me.cmfsat_gen.Size = New System.Drawing.Size(150, 22)
        Me.cmfsat_gen.Text = "Satış Faturaları"
        '
        'cmf_sf_lsi
        '
        Me.cmf_sf_lsi.Image = CType(resources.GetObject("cmf_sf_lsi.Image"), System.Drawing.Image)
        Me.cmf_sf_lsi.Name = "cmf_sf_lsi"
        Me.cmf_sf_lsi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.cmf_sf_lsi.Size = New System.Drawing.Size(225, 22)
        Me.cmf_sf_lsi.Text = "Satış Faturaları Listesi"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(222, 6)
        '
        'cmmyenisatfat
        '
        Me.cmmyenisatfat.Name = "cmmyenisatfat"
        Me.cmmyenisatfat.Size = New System.Drawing.Size(225, 22)
        Me.cmmyenisatfat.Text = "Yeni Satış Faturası"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(147, 6)
        '
        'cmirs_gen
        '
        Me.cmirs_gen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmf_ir_ilis, Me.ToolStripMenuItem21, Me.cmmirsal_yenialiss1})
        Me.cmirs_gen.Name = "cmirs_gen"
        Me.cmirs_gen.Size = New System.Drawing.Size(150, 22)
        Me.cmirs_gen.Text = "İrsaliyeler"
        '
        'cmf_ir_ilis
        '
        Me.cmf_ir_ilis.Image = CType(resources.GetObject("cmf_ir_ilis.Image"), System.Drawing.Image)
        Me.cmf_ir_ilis.Name = "cmf_ir_ilis"
        Me.cmf_ir_ilis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.cmf_ir_ilis.Size = New System.Drawing.Size(182, 22)
        Me.cmf_ir_ilis.Text = "İrsaliye Listesi"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(179, 6)
        '
        'cmmirsal_yenialiss1
        '
        Me.cmmirsal_yenialiss1.Name = "cmmirsal_yenialiss1"
        Me.cmmirsal_yenialiss1.Size = New System.Drawing.Size(182, 22)
        Me.cmmirsal_yenialiss1.Text = "Yeni Alış İrsaliyesi"
        '
        'cmfauy_gen
        '
        Me.cmfauy_gen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmfatkontrol})
        Me.cmfauy_gen.Name = "cmfauy_gen"
        Me.cmfauy_gen.Size = New System.Drawing.Size(150, 22)
        Me.cmfauy_gen.Text = "Uygulamalar"
        '
        'cmmfatkontrol
        '
        Me.cmmfatkontrol.Name = "cmmfatkontrol"
        Me.cmmfatkontrol.Size = New System.Drawing.Size(149, 22)
        Me.cmmfatkontrol.Text = "Fatura Kontrol"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(147, 6)
        '
        'cmmraporfats
        '
        Me.cmmraporfats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmfatrapsat, Me.cmmfatrapal, Me.ToolStripMenuItem41, Me.cmmfat_don1, Me.cmmfatsat_donsat})
        Me.cmmraporfats.Image = CType(resources.GetObject("cmmraporfats.Image"), System.Drawing.Image)
        Me.cmmraporfats.Name = "cmmraporfats"
        Me.cmmraporfats.Size = New System.Drawing.Size(150, 22)
        Me.cmmraporfats.Text = "Raporlar"
        '
        'cmmfatrapsat
        '
        Me.cmmfatrapsat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmfatsat_s1, Me.cmmfatsat_s2, Me.cmmfatsat_s3, Me.ToolStripMenuItem50, Me.cmmfatsat_h1, Me.cmmfatsat_h2})
        Me.cmmfatrapsat.Image = CType(resources.GetObject("cmmfatrapsat.Image"), System.Drawing.Image)
        Me.cmmfatrapsat.Name = "cmmfatrapsat"
        Me.cmmfatrapsat.Size = New System.Drawing.Size(167, 22)
        Me.cmmfatrapsat.Text = "Satışlar"
        '
        'cmmfatsat_s1
        '
        Me.cmmfatsat_s1.Name = "cmmfatsat_s1"
        Me.cmmfatsat_s1.Size = New System.Drawing.Size(299, 22)
        Me.cmmfatsat_s1.Text = "Standart Satış Faturaları"
        '
        'cmmfatsat_s2
        '
        Me.cmmfatsat_s2.Name = "cmmfatsat_s2"
        Me.cmmfatsat_s2.Size = New System.Drawing.Size(299, 22)
        Me.cmmfatsat_s2.Text = "Stok / CH Detaylı Std.Satış Faturaları"
        '
        'cmmfatsat_s3
        '
        Me.cmmfatsat_s3.Name = "cmmfatsat_s3"
        Me.cmmfatsat_s3.Size = New System.Drawing.Size(299, 22)
        Me.cmmfatsat_s3.Text = "Stok Detaylı Std.Satış Faturaları"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(296, 6)
        '
        'cmmfatsat_h1
        '
        Me.cmmfatsat_h1.Name = "cmmfatsat_h1"
        Me.cmmfatsat_h1.Size = New System.Drawing.Size(299, 22)
        Me.cmmfatsat_h1.Text = "Hizmet Satış Faturaları"
        '
        'cmmfatsat_h2
        '
        Me.cmmfatsat_h2.Enabled = False
        Me.cmmfatsat_h2.Name = "cmmfatsat_h2"
        Me.cmmfatsat_h2.Size = New System.Drawing.Size(299, 22)
        Me.cmmfatsat_h2.Text = "Hizmet / CH Detaylı Hizmet Satış Faturaları"
        '
        'cmmfatrapal
        '
        Me.cmmfatrapal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmfatal_a1, Me.cmmfatal_a2, Me.ToolStripMenuItem49, Me.cmmfatal_e1, Me.cmmfatal_e2, Me.ToolStripMenuItem54, Me.cmmfatal_h1, Me.cmmfatal_h2, Me.ToolStripMenuItem60, Me.cmmar_i1, Me.cmmar_i2, Me.cmmar_i3, Me.cmmar_i4})
        Me.cmmfatrapal.Image = CType(resources.GetObject("cmmfatrapal.Image"), System.Drawing.Image)
        Me.cmmfatrapal.Name = "cmmfatrapal"
        Me.cmmfatrapal.Size = New System.Drawing.Size(167, 22)
        Me.cmmfatrapal.Text = "Alışlar"
        '
        'cmmfatal_a1
        '
        Me.cmmfatal_a1.Name = "cmmfatal_a1"
        Me.cmmfatal_a1.Size = New System.Drawing.Size(294, 22)
        Me.cmmfatal_a1.Text = "Akaryakıt Alış Faturaları"
        '
        'cmmfatal_a2
        '
        Me.cmmfatal_a2.Name = "cmmfatal_a2"
        Me.cmmfatal_a2.Size = New System.Drawing.Size(294, 22)
        Me.cmmfatal_a2.Text = "Stok / CH Detaylı Akaryakıt Alış Faturaları"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(291, 6)
        '
        'cmmfatal_e1
        '
        Me.cmmfatal_e1.Name = "cmmfatal_e1"
        Me.cmmfatal_e1.Size = New System.Drawing.Size(294, 22)
        Me.cmmfatal_e1.Text = "Emtia Alış Faturaları"
        '
        'cmmfatal_e2
        '
        Me.cmmfatal_e2.Name = "cmmfatal_e2"
        Me.cmmfatal_e2.Size = New System.Drawing.Size(294, 22)
        Me.cmmfatal_e2.Text = "Stok / CH Detaylı Emtia Alış Faturaları"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(291, 6)
        '
        'cmmfatal_h1
        '
        Me.cmmfatal_h1.Name = "cmmfatal_h1"
        Me.cmmfatal_h1.Size = New System.Drawing.Size(294, 22)
        Me.cmmfatal_h1.Text = "Hizmet Alış Faturaları"
        '
        'cmmfatal_h2
        '
        Me.cmmfatal_h2.Name = "cmmfatal_h2"
        Me.cmmfatal_h2.Size = New System.Drawing.Size(294, 22)
        Me.cmmfatal_h2.Text = "Hizmet / CH Detaylı Hizmet Alış Faturaları"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(291, 6)
        '
        'cmmar_i1
        '
        Me.cmmar_i1.Name = "cmmar_i1"
        Me.cmmar_i1.Size = New System.Drawing.Size(294, 22)
        Me.cmmar_i1.Text = "Akaryakıt Alış İrsaliye Listesi"
        '
        'cmmar_i2
        '
        Me.cmmar_i2.Enabled = False
        Me.cmmar_i2.Name = "cmmar_i2"
        Me.cmmar_i2.Size = New System.Drawing.Size(294, 22)
        Me.cmmar_i2.Text = "Stok / CH Detaylı A.İrsaliye Listesi"
        '
        'cmmar_i3
        '
        Me.cmmar_i3.Name = "cmmar_i3"
        Me.cmmar_i3.Size = New System.Drawing.Size(294, 22)
        Me.cmmar_i3.Text = "Emtia Alış İrsaliye Listesi"
        '
        'cmmar_i4
        '
        Me.cmmar_i4.Enabled = False
        Me.cmmar_i4.Name = "cmmar_i4"
        Me.cmmar_i4.Size = New System.Drawing.Size(294, 22)
        Me.cmmar_i4.Text = "Stok / CH Detaylı E.İrsaliye Listesi"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(164, 6)
        '
        'cmmfat_don1
        '
        Me.cmmfat_don1.Name = "cmmfat_don1"
        Me.cmmfat_don1.Size = New System.Drawing.Size(167, 22)
        Me.cmmfat_don1.Text = "Dönemsel Alışlar"
        '
        'cmmfatsat_donsat
        '
        Me.cmmfatsat_donsat.Name = "cmmfatsat_donsat"
        Me.cmmfatsat_donsat.Size = New System.Drawing.Size(167, 22)
        Me.cmmfatsat_donsat.Text = "Dönemsel Satışlar"
        '
        'tm_bnk
        '
        Me.tm_bnk.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmb_h, Me.ToolStripMenuItem11, Me.cmmb_h_haval, Me.cmmb_h_kkt, Me.ToolStripMenuItem12, Me.cmmraporbnk, Me.ToolStripMenuItem42, Me.cmmbnk_tan})
        Me.tm_bnk.Name = "tm_bnk"
        Me.tm_bnk.Size = New System.Drawing.Size(51, 20)
        Me.tm_bnk.Text = "&Banka"
        '
        'cmmb_h
        '
        Me.cmmb_h.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmb_hliste, Me.ToolStripMenuItem32, Me.cmmb_hyeni})
        Me.cmmb_h.Name = "cmmb_h"
        Me.cmmb_h.Size = New System.Drawing.Size(185, 22)
        Me.cmmb_h.Text = "Banka Hesapları"
        '
        'cmmb_hliste
        '
        Me.cmmb_hliste.Image = CType(resources.GetObject("cmmb_hliste.Image"), System.Drawing.Image)
        Me.cmmb_hliste.Name = "cmmb_hliste"
        Me.cmmb_hliste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.cmmb_hliste.Size = New System.Drawing.Size(196, 22)
        Me.cmmb_hliste.Text = "Hesaplar Listesi"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(193, 6)
        '
        'cmmb_hyeni
        '
        Me.cmmb_hyeni.Name = "cmmb_hyeni"
        Me.cmmb_hyeni.Size = New System.Drawing.Size(196, 22)
        Me.cmmb_hyeni.Text = "Yeni Banka Hesabı"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(182, 6)
        '
        'cmmb_h_haval
        '
        Me.cmmb_h_haval.Name = "cmmb_h_haval"
        Me.cmmb_h_haval.Size = New System.Drawing.Size(185, 22)
        Me.cmmb_h_haval.Text = "Havale / EFT/ Virman"
        '
        'cmmb_h_kkt
        '
        Me.cmmb_h_kkt.Name = "cmmb_h_kkt"
        Me.cmmb_h_kkt.Size = New System.Drawing.Size(185, 22)
        Me.cmmb_h_kkt.Text = "Kredi Kartlı Tahsilat"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(182, 6)
        '
        'cmmraporbnk
        '
        Me.cmmraporbnk.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmrapbnk_1, Me.cmrapbnk_2})
        Me.cmmraporbnk.Image = CType(resources.GetObject("cmmraporbnk.Image"), System.Drawing.Image)
        Me.cmmraporbnk.Name = "cmmraporbnk"
        Me.cmmraporbnk.Size = New System.Drawing.Size(185, 22)
        Me.cmmraporbnk.Text = "Raporlar"
        '
        'cmrapbnk_1
        '
        Me.cmrapbnk_1.Name = "cmrapbnk_1"
        Me.cmrapbnk_1.Size = New System.Drawing.Size(196, 22)
        Me.cmrapbnk_1.Text = "Hesaplar Listesi"
        '
        'cmrapbnk_2
        '
        Me.cmrapbnk_2.Name = "cmrapbnk_2"
        Me.cmrapbnk_2.Size = New System.Drawing.Size(196, 22)
        Me.cmrapbnk_2.Text = "Dönemsel İşlem Analizi"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(182, 6)
        '
        'cmmbnk_tan
        '
        Me.cmmbnk_tan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmbnk_tangrp})
        Me.cmmbnk_tan.Image = CType(resources.GetObject("cmmbnk_tan.Image"), System.Drawing.Image)
        Me.cmmbnk_tan.Name = "cmmbnk_tan"
        Me.cmmbnk_tan.Size = New System.Drawing.Size(185, 22)
        Me.cmmbnk_tan.Text = "Tanımlar"
        '
        'cmbnk_tangrp
        '
        Me.cmbnk_tangrp.Name = "cmbnk_tangrp"
        Me.cmbnk_tangrp.Size = New System.Drawing.Size(152, 22)
        Me.cmbnk_tangrp.Text = "Hesap Grupları"
        '
        'tm_kasa
        '
        Me.tm_kasa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmk_kasam, Me.ToolStripMenuItem13, Me.cmmraporkasa, Me.ToolStripMenuItem43, Me.cmks_tan})
        Me.tm_kasa.Name = "tm_kasa"
        Me.tm_kasa.Size = New System.Drawing.Size(43, 20)
        Me.tm_kasa.Text = "&Kasa"
        '
        'cmk_kasam
        '
        Me.cmk_kasam.Image = CType(resources.GetObject("cmk_kasam.Image"), System.Drawing.Image)
        Me.cmk_kasam.Name = "cmk_kasam"
        Me.cmk_kasam.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.cmk_kasam.Size = New System.Drawing.Size(180, 22)
        Me.cmk_kasam.Text = "Merkez Kasa"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(177, 6)
        '
        'cmmraporkasa
        '
        Me.cmmraporkasa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrapkasa_1, Me.cmmrapkasa_2, Me.cmmrapkasa_3, Me.ToolStripMenuItem61, Me.cmmrapkasa_4})
        Me.cmmraporkasa.Image = CType(resources.GetObject("cmmraporkasa.Image"), System.Drawing.Image)
        Me.cmmraporkasa.Name = "cmmraporkasa"
        Me.cmmraporkasa.Size = New System.Drawing.Size(180, 22)
        Me.cmmraporkasa.Text = "Raporlar"
        '
        'cmmrapkasa_1
        '
        Me.cmmrapkasa_1.Name = "cmmrapkasa_1"
        Me.cmmrapkasa_1.Size = New System.Drawing.Size(283, 22)
        Me.cmmrapkasa_1.Text = "Kasa İşlem Raporu"
        '
        'cmmrapkasa_2
        '
        Me.cmmrapkasa_2.Name = "cmmrapkasa_2"
        Me.cmmrapkasa_2.Size = New System.Drawing.Size(283, 22)
        Me.cmmrapkasa_2.Text = "Dönemsel Kasa İşlem Listesi (Toplamlar)"
        '
        'cmmrapkasa_3
        '
        Me.cmmrapkasa_3.Name = "cmmrapkasa_3"
        Me.cmmrapkasa_3.Size = New System.Drawing.Size(283, 22)
        Me.cmmrapkasa_3.Text = "Dönemsel Kasa İşlem Listesi (Detaylı)"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(280, 6)
        '
        'cmmrapkasa_4
        '
        Me.cmmrapkasa_4.Name = "cmmrapkasa_4"
        Me.cmmrapkasa_4.Size = New System.Drawing.Size(283, 22)
        Me.cmmrapkasa_4.Text = "C/H Tahsilat-Tediye Raporu"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(177, 6)
        '
        'cmks_tan
        '
        Me.cmks_tan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmks_tkasa})
        Me.cmks_tan.Image = CType(resources.GetObject("cmks_tan.Image"), System.Drawing.Image)
        Me.cmks_tan.Name = "cmks_tan"
        Me.cmks_tan.Size = New System.Drawing.Size(180, 22)
        Me.cmks_tan.Text = "Tanımlar"
        '
        'cmks_tkasa
        '
        Me.cmks_tkasa.Name = "cmks_tkasa"
        Me.cmks_tkasa.Size = New System.Drawing.Size(149, 22)
        Me.cmks_tkasa.Text = "Kasa Tanımları"
        '
        'tm_ceksenet
        '
        Me.tm_ceksenet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmcs_cslis, Me.ToolStripMenuItem7, Me.cm_csyeni, Me.ToolStripMenuItem44, Me.cmmraporseksent})
        Me.tm_ceksenet.Name = "tm_ceksenet"
        Me.tm_ceksenet.Size = New System.Drawing.Size(73, 20)
        Me.tm_ceksenet.Text = "&Çek-Senet"
        '
        'cmcs_cslis
        '
        Me.cmcs_cslis.Image = CType(resources.GetObject("cmcs_cslis.Image"), System.Drawing.Image)
        Me.cmcs_cslis.Name = "cmcs_cslis"
        Me.cmcs_cslis.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.cmcs_cslis.Size = New System.Drawing.Size(205, 22)
        Me.cmcs_cslis.Text = "Çek-Senet Listesi"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(202, 6)
        '
        'cm_csyeni
        '
        Me.cm_csyeni.Name = "cm_csyeni"
        Me.cm_csyeni.Size = New System.Drawing.Size(205, 22)
        Me.cm_csyeni.Text = "Yeni Çek-Senet"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(202, 6)
        '
        'cmmraporseksent
        '
        Me.cmmraporseksent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrapceks_1, Me.cmmrapceks_2, Me.cmmrapceks_3, Me.ToolStripMenuItem62, Me.cmmrapceks_4, Me.ToolStripMenuItem64, Me.cmmrapceks_5})
        Me.cmmraporseksent.Image = CType(resources.GetObject("cmmraporseksent.Image"), System.Drawing.Image)
        Me.cmmraporseksent.Name = "cmmraporseksent"
        Me.cmmraporseksent.Size = New System.Drawing.Size(205, 22)
        Me.cmmraporseksent.Text = "Raporlar"
        '
        'cmmrapceks_1
        '
        Me.cmmrapceks_1.Name = "cmmrapceks_1"
        Me.cmmrapceks_1.Size = New System.Drawing.Size(292, 22)
        Me.cmmrapceks_1.Text = "Çek-Senet Listesi"
        '
        'cmmrapceks_2
        '
        Me.cmmrapceks_2.Name = "cmmrapceks_2"
        Me.cmmrapceks_2.Size = New System.Drawing.Size(292, 22)
        Me.cmmrapceks_2.Text = "Seçimli Çek (Tür) Raporu"
        '
        'cmmrapceks_3
        '
        Me.cmmrapceks_3.Name = "cmmrapceks_3"
        Me.cmmrapceks_3.Size = New System.Drawing.Size(292, 22)
        Me.cmmrapceks_3.Text = "Seçimli Çek (C/H) Raporu"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(289, 6)
        '
        'cmmrapceks_4
        '
        Me.cmmrapceks_4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrapceks_4_1, Me.cmmrapceks_4_2, Me.ToolStripMenuItem63, Me.cmmrapceks_4_3})
        Me.cmmrapceks_4.Name = "cmmrapceks_4"
        Me.cmmrapceks_4.Size = New System.Drawing.Size(292, 22)
        Me.cmmrapceks_4.Text = "Alınan Çekler Raporu"
        '
        'cmmrapceks_4_1
        '
        Me.cmmrapceks_4_1.Name = "cmmrapceks_4_1"
        Me.cmmrapceks_4_1.Size = New System.Drawing.Size(151, 22)
        Me.cmmrapceks_4_1.Text = "Kendi Çekleri"
        '
        'cmmrapceks_4_2
        '
        Me.cmmrapceks_4_2.Name = "cmmrapceks_4_2"
        Me.cmmrapceks_4_2.Size = New System.Drawing.Size(151, 22)
        Me.cmmrapceks_4_2.Text = "Ciro Çekler"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(148, 6)
        '
        'cmmrapceks_4_3
        '
        Me.cmmrapceks_4_3.Name = "cmmrapceks_4_3"
        Me.cmmrapceks_4_3.Size = New System.Drawing.Size(151, 22)
        Me.cmmrapceks_4_3.Text = "Rapor Kodu İle"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(289, 6)
        '
        'cmmrapceks_5
        '
        Me.cmmrapceks_5.Name = "cmmrapceks_5"
        Me.cmmrapceks_5.Size = New System.Drawing.Size(292, 22)
        Me.cmmrapceks_5.Text = "Dönemsel Çek-Senet Raporu (Vade Tarihi)"
        '
        'tm_vrd
        '
        Me.tm_vrd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmv_pm, Me.cmmv_mv, Me.ToolStripMenuItem14, Me.cmm_v_uygl, Me.cmvrd_tan})
        Me.tm_vrd.Name = "tm_vrd"
        Me.tm_vrd.Size = New System.Drawing.Size(57, 20)
        Me.tm_vrd.Text = "&Vardiya"
        '
        'cmmv_pm
        '
        Me.cmmv_pm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmv_pv_plis, Me.cmm_pvrd_yeni, Me.ToolStripMenuItem22, Me.cmv_pv_islem, Me.ToolStripMenuItem45, Me.cmmparopvrd})
        Me.cmmv_pm.Name = "cmmv_pm"
        Me.cmmv_pm.Size = New System.Drawing.Size(170, 22)
        Me.cmmv_pm.Text = "Pompacı Vardiyası"
        '
        'cmv_pv_plis
        '
        Me.cmv_pv_plis.Image = CType(resources.GetObject("cmv_pv_plis.Image"), System.Drawing.Image)
        Me.cmv_pv_plis.Name = "cmv_pv_plis"
        Me.cmv_pv_plis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.cmv_pv_plis.Size = New System.Drawing.Size(197, 22)
        Me.cmv_pv_plis.Text = "P.Vardiya Listesi"
        '
        'cmm_pvrd_yeni
        '
        Me.cmm_pvrd_yeni.Name = "cmm_pvrd_yeni"
        Me.cmm_pvrd_yeni.Size = New System.Drawing.Size(197, 22)
        Me.cmm_pvrd_yeni.Text = "Yeni Pompacı Vardiyası"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(194, 6)
        '
        'cmv_pv_islem
        '
        Me.cmv_pv_islem.Name = "cmv_pv_islem"
        Me.cmv_pv_islem.Size = New System.Drawing.Size(197, 22)
        Me.cmv_pv_islem.Text = "P.Vardiya İşlemleri"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(194, 6)
        '
        'cmmparopvrd
        '
        Me.cmmparopvrd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_pv_rap1, Me.ToolStripMenuItem65, Me.cmm_pv_rap2, Me.cmm_pv_rap3, Me.cmm_pv_rap4, Me.cmm_pv_rap5, Me.ToolStripMenuItem68, Me.cmmvdetayvsatanal4})
        Me.cmmparopvrd.Image = CType(resources.GetObject("cmmparopvrd.Image"), System.Drawing.Image)
        Me.cmmparopvrd.Name = "cmmparopvrd"
        Me.cmmparopvrd.Size = New System.Drawing.Size(197, 22)
        Me.cmmparopvrd.Text = "Raporlar"
        '
        'cmm_pv_rap1
        '
        Me.cmm_pv_rap1.Name = "cmm_pv_rap1"
        Me.cmm_pv_rap1.Size = New System.Drawing.Size(266, 22)
        Me.cmm_pv_rap1.Text = "Dönemsel Vardiya Listesi"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(263, 6)
        '
        'cmm_pv_rap2
        '
        Me.cmm_pv_rap2.Name = "cmm_pv_rap2"
        Me.cmm_pv_rap2.Size = New System.Drawing.Size(266, 22)
        Me.cmm_pv_rap2.Text = "Sayaçlı Satış Analizi"
        '
        'cmm_pv_rap3
        '
        Me.cmm_pv_rap3.Name = "cmm_pv_rap3"
        Me.cmm_pv_rap3.Size = New System.Drawing.Size(266, 22)
        Me.cmm_pv_rap3.Text = "Veresiye Satışlar Analizi"
        '
        'cmm_pv_rap4
        '
        Me.cmm_pv_rap4.Name = "cmm_pv_rap4"
        Me.cmm_pv_rap4.Size = New System.Drawing.Size(266, 22)
        Me.cmm_pv_rap4.Text = "Kredi Kartlı Satışlar Analizi"
        '
        'cmm_pv_rap5
        '
        Me.cmm_pv_rap5.Enabled = False
        Me.cmm_pv_rap5.Name = "cmm_pv_rap5"
        Me.cmm_pv_rap5.Size = New System.Drawing.Size(266, 22)
        Me.cmm_pv_rap5.Text = "Emtia Satışlar Analizi"
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        Me.ToolStripMenuItem68.Size = New System.Drawing.Size(263, 6)
        '
        'cmmvdetayvsatanal4
        '
        Me.cmmvdetayvsatanal4.Name = "cmmvdetayvsatanal4"
        Me.cmmvdetayvsatanal4.Size = New System.Drawing.Size(266, 22)
        Me.cmmvdetayvsatanal4.Text = "Vardiya -Detaylı Veresiye Satış Analizi"
        '
        'cmmv_mv
        '
        Me.cmmv_mv.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmv_mv_lis, Me.cmm_m_vrdyeni, Me.ToolStripMenuItem34, Me.cmv_mv_islem, Me.ToolStripMenuItem46, Me.cmmrapomvrd})
        Me.cmmv_mv.Name = "cmmv_mv"
        Me.cmmv_mv.Size = New System.Drawing.Size(170, 22)
        Me.cmmv_mv.Text = "Market Vardiyası"
        '
        'cmv_mv_lis
        '
        Me.cmv_mv_lis.Image = CType(resources.GetObject("cmv_mv_lis.Image"), System.Drawing.Image)
        Me.cmv_mv_lis.Name = "cmv_mv_lis"
        Me.cmv_mv_lis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.cmv_mv_lis.Size = New System.Drawing.Size(201, 22)
        Me.cmv_mv_lis.Text = "M.Vardiya Listesi"
        '
        'cmm_m_vrdyeni
        '
        Me.cmm_m_vrdyeni.Name = "cmm_m_vrdyeni"
        Me.cmm_m_vrdyeni.Size = New System.Drawing.Size(201, 22)
        Me.cmm_m_vrdyeni.Text = "Yeni Market Vardiyası"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(198, 6)
        '
        'cmv_mv_islem
        '
        Me.cmv_mv_islem.Name = "cmv_mv_islem"
        Me.cmv_mv_islem.Size = New System.Drawing.Size(201, 22)
        Me.cmv_mv_islem.Text = "M.Vardiya İşlemleri"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(198, 6)
        '
        'cmmrapomvrd
        '
        Me.cmmrapomvrd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_mvrd_r1, Me.cmm_mvrd_r2, Me.cmm_mvrd_sat})
        Me.cmmrapomvrd.Image = CType(resources.GetObject("cmmrapomvrd.Image"), System.Drawing.Image)
        Me.cmmrapomvrd.Name = "cmmrapomvrd"
        Me.cmmrapomvrd.Size = New System.Drawing.Size(201, 22)
        Me.cmmrapomvrd.Text = "Raporlar"
        '
        'cmm_mvrd_r1
        '
        Me.cmm_mvrd_r1.Name = "cmm_mvrd_r1"
        Me.cmm_mvrd_r1.Size = New System.Drawing.Size(203, 22)
        Me.cmm_mvrd_r1.Text = "Dönemsel Vardiya Listesi"
        '
        'cmm_mvrd_r2
        '
        Me.cmm_mvrd_r2.Enabled = False
        Me.cmm_mvrd_r2.Name = "cmm_mvrd_r2"
        Me.cmm_mvrd_r2.Size = New System.Drawing.Size(203, 22)
        Me.cmm_mvrd_r2.Text = "Dönemsel İade Analizi"
        '
        'cmm_mvrd_sat
        '
        Me.cmm_mvrd_sat.Enabled = False
        Me.cmm_mvrd_sat.Name = "cmm_mvrd_sat"
        Me.cmm_mvrd_sat.Size = New System.Drawing.Size(203, 22)
        Me.cmm_mvrd_sat.Text = "Satış Analizi"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(167, 6)
        '
        'cmm_v_uygl
        '
        Me.cmm_v_uygl.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyagbosalt})
        Me.cmm_v_uygl.Name = "cmm_v_uygl"
        Me.cmm_v_uygl.Size = New System.Drawing.Size(170, 22)
        Me.cmm_v_uygl.Text = "Uygulamalar"
        '
        'cmmyagbosalt
        '
        Me.cmmyagbosalt.Name = "cmmyagbosalt"
        Me.cmmyagbosalt.Size = New System.Drawing.Size(145, 22)
        Me.cmmyagbosalt.Text = "Yağ Boşaltma"
        '
        'cmvrd_tan
        '
        Me.cmvrd_tan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmvrd_tanada, Me.cmvrd_tansayac})
        Me.cmvrd_tan.Image = CType(resources.GetObject("cmvrd_tan.Image"), System.Drawing.Image)
        Me.cmvrd_tan.Name = "cmvrd_tan"
        Me.cmvrd_tan.Size = New System.Drawing.Size(170, 22)
        Me.cmvrd_tan.Text = "Tanımlar"
        '
        'cmvrd_tanada
        '
        Me.cmvrd_tanada.Name = "cmvrd_tanada"
        Me.cmvrd_tanada.Size = New System.Drawing.Size(155, 22)
        Me.cmvrd_tanada.Text = "Ada Tanımları"
        '
        'cmvrd_tansayac
        '
        Me.cmvrd_tansayac.Image = CType(resources.GetObject("cmvrd_tansayac.Image"), System.Drawing.Image)
        Me.cmvrd_tansayac.Name = "cmvrd_tansayac"
        Me.cmvrd_tansayac.Size = New System.Drawing.Size(155, 22)
        Me.cmvrd_tansayac.Text = "Sayaç Tanımları"
        '
        'tm_kartsis
        '
        Me.tm_kartsis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmksis_vpos, Me.cmksis_vos, Me.ToolStripMenuItem17, Me.cmksis_tan})
        Me.tm_kartsis.Name = "tm_kartsis"
        Me.tm_kartsis.Size = New System.Drawing.Size(84, 20)
        Me.tm_kartsis.Text = "&Kartlı Sistem"
        '
        'cmksis_vpos
        '
        Me.cmksis_vpos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmksis_yenvprois, Me.ToolStripMenuItem24, Me.cmksis_vprohavu, Me.ToolStripMenuItem47, Me.cmmraporvpro})
        Me.cmksis_vpos.Name = "cmksis_vpos"
        Me.cmksis_vpos.Size = New System.Drawing.Size(176, 22)
        Me.cmksis_vpos.Text = "VPRO (Promosyon)"
        '
        'cmksis_yenvprois
        '
        Me.cmksis_yenvprois.Name = "cmksis_yenvprois"
        Me.cmksis_yenvprois.Size = New System.Drawing.Size(178, 22)
        Me.cmksis_yenvprois.Text = "Yeni VPRO İşlem"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(175, 6)
        '
        'cmksis_vprohavu
        '
        Me.cmksis_vprohavu.Name = "cmksis_vprohavu"
        Me.cmksis_vprohavu.Size = New System.Drawing.Size(178, 22)
        Me.cmksis_vprohavu.Text = "VPRO İşlem Havuzu"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(175, 6)
        '
        'cmmraporvpro
        '
        Me.cmmraporvpro.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrap_vpro_1, Me.cmmrap_vpro_2, Me.ToolStripMenuItem55, Me.cmmrap_vpro_3, Me.ToolStripMenuItem56, Me.cmm_vprorapsub, Me.ToolStripMenuItem66, Me.cmmrap_vpro_5, Me.cmmrap_vpro_6, Me.cmmrap_vpro_7})
        Me.cmmraporvpro.Image = CType(resources.GetObject("cmmraporvpro.Image"), System.Drawing.Image)
        Me.cmmraporvpro.Name = "cmmraporvpro"
        Me.cmmraporvpro.Size = New System.Drawing.Size(178, 22)
        Me.cmmraporvpro.Text = "Raporlar"
        '
        'cmmrap_vpro_1
        '
        Me.cmmrap_vpro_1.Name = "cmmrap_vpro_1"
        Me.cmmrap_vpro_1.Size = New System.Drawing.Size(285, 22)
        Me.cmmrap_vpro_1.Text = "Kampanyalar Listesi"
        '
        'cmmrap_vpro_2
        '
        Me.cmmrap_vpro_2.Name = "cmmrap_vpro_2"
        Me.cmmrap_vpro_2.Size = New System.Drawing.Size(285, 22)
        Me.cmmrap_vpro_2.Text = "Dönemsel İşlemler"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(282, 6)
        '
        'cmmrap_vpro_3
        '
        Me.cmmrap_vpro_3.Name = "cmmrap_vpro_3"
        Me.cmmrap_vpro_3.Size = New System.Drawing.Size(285, 22)
        Me.cmmrap_vpro_3.Text = "Terminal İşlemleri"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(282, 6)
        '
        'cmm_vprorapsub
        '
        Me.cmm_vprorapsub.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_vprosub1, Me.cmm_vprosub2})
        Me.cmm_vprorapsub.Name = "cmm_vprorapsub"
        Me.cmm_vprorapsub.Size = New System.Drawing.Size(285, 22)
        Me.cmm_vprorapsub.Text = "Şube İşlemleri"
        '
        'cmm_vprosub1
        '
        Me.cmm_vprosub1.Name = "cmm_vprosub1"
        Me.cmm_vprosub1.Size = New System.Drawing.Size(224, 22)
        Me.cmm_vprosub1.Text = "Şube İşlemleri"
        '
        'cmm_vprosub2
        '
        Me.cmm_vprosub2.Name = "cmm_vprosub2"
        Me.cmm_vprosub2.Size = New System.Drawing.Size(224, 22)
        Me.cmm_vprosub2.Text = "Şube İşlemleri (Tüm Şubeler)"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(282, 6)
        '
        'cmmrap_vpro_5
        '
        Me.cmmrap_vpro_5.Enabled = False
        Me.cmmrap_vpro_5.Name = "cmmrap_vpro_5"
        Me.cmmrap_vpro_5.Size = New System.Drawing.Size(285, 22)
        Me.cmmrap_vpro_5.Text = "Puan Bazlı Kart İşlem Analizi"
        '
        'cmmrap_vpro_6
        '
        Me.cmmrap_vpro_6.Name = "cmmrap_vpro_6"
        Me.cmmrap_vpro_6.Size = New System.Drawing.Size(285, 22)
        Me.cmmrap_vpro_6.Text = "Ürün Gruplu İşlem Analizi"
        '
        'cmmrap_vpro_7
        '
        Me.cmmrap_vpro_7.Name = "cmmrap_vpro_7"
        Me.cmmrap_vpro_7.Size = New System.Drawing.Size(285, 22)
        Me.cmmrap_vpro_7.Text = "Ürün Gruplu İşlem Analizi (Tüm Şubeler)"
        '
        'cmksis_vos
        '
        Me.cmksis_vos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmvos_krtliste, Me.cmmvosyenikart, Me.ToolStripMenuItem16, Me.cmvos_yeniis, Me.cmvos_havuz, Me.ToolStripMenuItem48, Me.cmmraporvos})
        Me.cmksis_vos.Name = "cmksis_vos"
        Me.cmksis_vos.Size = New System.Drawing.Size(176, 22)
        Me.cmksis_vos.Text = "VOS (Veresiye)"
        '
        'cmvos_krtliste
        '
        Me.cmvos_krtliste.Image = CType(resources.GetObject("cmvos_krtliste.Image"), System.Drawing.Image)
        Me.cmvos_krtliste.Name = "cmvos_krtliste"
        Me.cmvos_krtliste.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.cmvos_krtliste.Size = New System.Drawing.Size(196, 22)
        Me.cmvos_krtliste.Text = "VOS Kart Listesi"
        '
        'cmmvosyenikart
        '
        Me.cmmvosyenikart.Name = "cmmvosyenikart"
        Me.cmmvosyenikart.Size = New System.Drawing.Size(196, 22)
        Me.cmmvosyenikart.Text = "Yeni VOS Kartı"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(193, 6)
        '
        'cmvos_yeniis
        '
        Me.cmvos_yeniis.Name = "cmvos_yeniis"
        Me.cmvos_yeniis.Size = New System.Drawing.Size(196, 22)
        Me.cmvos_yeniis.Text = "Yeni VOS İşlem"
        '
        'cmvos_havuz
        '
        Me.cmvos_havuz.Name = "cmvos_havuz"
        Me.cmvos_havuz.Size = New System.Drawing.Size(196, 22)
        Me.cmvos_havuz.Text = "VOS İşlem Havuzu"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(193, 6)
        '
        'cmmraporvos
        '
        Me.cmmraporvos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmrap_vos1, Me.cmmrap_vos2})
        Me.cmmraporvos.Image = CType(resources.GetObject("cmmraporvos.Image"), System.Drawing.Image)
        Me.cmmraporvos.Name = "cmmraporvos"
        Me.cmmraporvos.Size = New System.Drawing.Size(196, 22)
        Me.cmmraporvos.Text = "Raporlar"
        '
        'cmmrap_vos1
        '
        Me.cmmrap_vos1.Name = "cmmrap_vos1"
        Me.cmmrap_vos1.Size = New System.Drawing.Size(252, 22)
        Me.cmmrap_vos1.Text = "VOS Kart Listesi"
        '
        'cmmrap_vos2
        '
        Me.cmmrap_vos2.Name = "cmmrap_vos2"
        Me.cmmrap_vos2.Size = New System.Drawing.Size(252, 22)
        Me.cmmrap_vos2.Text = "Dönemsel İşlem Analizi (Terminal)"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(173, 6)
        '
        'cmksis_tan
        '
        Me.cmksis_tan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmksis_tankampliste, Me.cmksis_tanvosterm})
        Me.cmksis_tan.Image = CType(resources.GetObject("cmksis_tan.Image"), System.Drawing.Image)
        Me.cmksis_tan.Name = "cmksis_tan"
        Me.cmksis_tan.Size = New System.Drawing.Size(176, 22)
        Me.cmksis_tan.Text = "Tanımlar"
        '
        'cmksis_tankampliste
        '
        Me.cmksis_tankampliste.Name = "cmksis_tankampliste"
        Me.cmksis_tankampliste.Size = New System.Drawing.Size(179, 22)
        Me.cmksis_tankampliste.Text = "VPRO Kampanyaları"
        '
        'cmksis_tanvosterm
        '
        Me.cmksis_tanvosterm.Name = "cmksis_tanvosterm"
        Me.cmksis_tanvosterm.Size = New System.Drawing.Size(179, 22)
        Me.cmksis_tanvosterm.Text = "VOS Terminalleri"
        '
        'tm_yntm
        '
        Me.tm_yntm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmyonanalrap, Me.cmyonkul})
        Me.tm_yntm.Name = "tm_yntm"
        Me.tm_yntm.Size = New System.Drawing.Size(63, 20)
        Me.tm_yntm.Text = "&Yönetim"
        '
        'cmyonanalrap
        '
        Me.cmyonanalrap.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmyon_analsatis1, Me.cmyon_genelkar1, Me.cmyon_gunislem, Me.ToolStripMenuItem33, Me.cmyon_netislanl, Me.cmyon_islsermat, Me.ToolStripMenuItem15, Me.cmyon_dnmdeger1, Me.cmyon_dnfiranal1, Me.ToolStripMenuItem25, Me.cmyon_aykarlik})
        Me.cmyonanalrap.Name = "cmyonanalrap"
        Me.cmyonanalrap.Size = New System.Drawing.Size(168, 22)
        Me.cmyonanalrap.Text = "Analiz ve Raporlar"
        '
        'cmyon_analsatis1
        '
        Me.cmyon_analsatis1.Name = "cmyon_analsatis1"
        Me.cmyon_analsatis1.Size = New System.Drawing.Size(243, 22)
        Me.cmyon_analsatis1.Text = "Dönemsel Satış Analizi"
        '
        'cmyon_genelkar1
        '
        Me.cmyon_genelkar1.Image = CType(resources.GetObject("cmyon_genelkar1.Image"), System.Drawing.Image)
        Me.cmyon_genelkar1.Name = "cmyon_genelkar1"
        Me.cmyon_genelkar1.Size = New System.Drawing.Size(243, 22)
        Me.cmyon_genelkar1.Text = "Genel Karlılık Raporu"
        '
        'cmyon_gunislem
        '
        Me.cmyon_gunislem.Enabled = False
        Me.cmyon_gunislem.Name = "cmyon_gunislem"
        Me.cmyon_gunislem.Size = New System.Drawing.Size(243, 22)
        Me.cmyon_gunislem.Text = "Günlük İşlem Analizi"
        Me.cmyon_gunislem.Visible = False
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(240, 6)
        '
        'cmyon_netislanl
        '
        Me.cmyon_netislanl.Image = CType(resources.GetObject("cmyon_netislanl.Image"), System.Drawing.Image)
        Me.cmyon_netislanl.Name = "cmyon_netislanl"
        Me.cmyon_netislanl.Size = New System.Drawing.Size(243, 22)
        Me.cmyon_netislanl.Text = "Anlık Net İşletme Sermayesi "
        '
        'cmyon_islsermat
        '
        Me.cmyon_islsermat.Name = "cmyon_islsermat"
        Me.cmyon_islsermat.Size = New System.Drawing.Size(243, 22)
        Me.cmyon_islsermat.Text = "İşletme Sermaye Takibi"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(240, 6)
        '
        'cmyon_dnmdeger1
        '
        Me.cmyon_dnmdeger1.Enabled = False
        Me.cmyon_dnmdeger1.Name = "cmyon_dnmdeger1"
        Me.cmyon_dnmdeger1.Size = New System.Drawing.Size(243, 22)
        Me.cmyon_dnmdeger1.Text = "Dönemsel Satış Değerlendirmesi"
        Me.cmyon_dnmdeger1.Visible = False
        '
        'cmyon_dnfiranal1
        '
        Me.cmyon_dnfiranal1.Image = CType(resources.GetObject("cmyon_dnfiranal1.Image"), System.Drawing.Image)
        Me.cmyon_dnfiranal1.Name = "cmyon_dnfiranal1"
        Me.cmyon_dnfiranal1.Size = New System.Drawing.Size(243, 22)
        Me.cmyon_dnfiranal1.Text = "Dönemsel Firma İşlem Analizi"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(240, 6)
        '
        'cmyon_aykarlik
        '
        Me.cmyon_aykarlik.Name = "cmyon_aykarlik"
        Me.cmyon_aykarlik.Size = New System.Drawing.Size(243, 22)
        Me.cmyon_aykarlik.Text = "Aylık Detaylı Karlılık Analizi"
        '
        'cmyonkul
        '
        Me.cmyonkul.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmyonku_islem, Me.cmyonku_silme})
        Me.cmyonkul.Enabled = False
        Me.cmyonkul.Name = "cmyonkul"
        Me.cmyonkul.Size = New System.Drawing.Size(168, 22)
        Me.cmyonkul.Text = "Kullanıcı Kayıtları"
        '
        'cmyonku_islem
        '
        Me.cmyonku_islem.Name = "cmyonku_islem"
        Me.cmyonku_islem.Size = New System.Drawing.Size(148, 22)
        Me.cmyonku_islem.Text = "İşlem Kayıtları"
        '
        'cmyonku_silme
        '
        Me.cmyonku_silme.Name = "cmyonku_silme"
        Me.cmyonku_silme.Size = New System.Drawing.Size(148, 22)
        Me.cmyonku_silme.Text = "Silme Kayıtları"
        '
        'tm_diger
        '
        Me.tm_diger.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmhakkinda, Me.SistemBilgisiToolStripMenuItem, Me.cmmgerbilgi, Me.ToolStripMenuItem18, Me.UygulamalarToolStripMenuItem, Me.cmgentanim})
        Me.tm_diger.Name = "tm_diger"
        Me.tm_diger.Size = New System.Drawing.Size(47, 20)
        Me.tm_diger.Text = "&Diğer"
        '
        'cmhakkinda
        '
        Me.cmhakkinda.Name = "cmhakkinda"
        Me.cmhakkinda.Size = New System.Drawing.Size(143, 22)
        Me.cmhakkinda.Text = "Hakkında"
        '
        'SistemBilgisiToolStripMenuItem
        '
        Me.SistemBilgisiToolStripMenuItem.Enabled = False
        Me.SistemBilgisiToolStripMenuItem.Image = CType(resources.GetObject("SistemBilgisiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SistemBilgisiToolStripMenuItem.Name = "SistemBilgisiToolStripMenuItem"
        Me.SistemBilgisiToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SistemBilgisiToolStripMenuItem.Text = "Sistem Bilgisi"
        '
        'cmmgerbilgi
        '
        Me.cmmgerbilgi.Enabled = False
        Me.cmmgerbilgi.Image = CType(resources.GetObject("cmmgerbilgi.Image"), System.Drawing.Image)
        Me.cmmgerbilgi.Name = "cmmgerbilgi"
        Me.cmmgerbilgi.Size = New System.Drawing.Size(143, 22)
        Me.cmmgerbilgi.Text = "Geri Bildirim"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(140, 6)
        '
        'UygulamalarToolStripMenuItem
        '
        Me.UygulamalarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmatimobtrn, Me.cmmsqlscript})
        Me.UygulamalarToolStripMenuItem.Name = "UygulamalarToolStripMenuItem"
        Me.UygulamalarToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.UygulamalarToolStripMenuItem.Text = "Uygulamalar"
        '
        'cmatimobtrn
        '
        Me.cmatimobtrn.Name = "cmatimobtrn"
        Me.cmatimobtrn.Size = New System.Drawing.Size(167, 22)
        Me.cmatimobtrn.Text = "Nexo Mobil Transfer"
        '
        'cmmsqlscript
        '
        Me.cmmsqlscript.Name = "cmmsqlscript"
        Me.cmmsqlscript.Size = New System.Drawing.Size(167, 22)
        Me.cmmsqlscript.Text = "SQL Script"
        '
        'cmgentanim
        '
        Me.cmgentanim.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmgtan_doviz, Me.cmgtan_kullanici, Me.cmgtan_kulgrp, Me.ToolStripMenuItem26, Me.cmgtan_ilet, Me.cmmotoparamet, Me.cmmmarkasaparamet})
        Me.cmgentanim.Image = CType(resources.GetObject("cmgentanim.Image"), System.Drawing.Image)
        Me.cmgentanim.Name = "cmgentanim"
        Me.cmgentanim.Size = New System.Drawing.Size(143, 22)
        Me.cmgentanim.Text = "Tanımlar"
        '
        'cmgtan_doviz
        '
        Me.cmgtan_doviz.Image = CType(resources.GetObject("cmgtan_doviz.Image"), System.Drawing.Image)
        Me.cmgtan_doviz.Name = "cmgtan_doviz"
        Me.cmgtan_doviz.Size = New System.Drawing.Size(264, 22)
        Me.cmgtan_doviz.Text = "Döviz Tanımları"
        '
        'cmgtan_kullanici
        '
        Me.cmgtan_kullanici.Image = CType(resources.GetObject("cmgtan_kullanici.Image"), System.Drawing.Image)
        Me.cmgtan_kullanici.Name = "cmgtan_kullanici"
        Me.cmgtan_kullanici.Size = New System.Drawing.Size(264, 22)
        Me.cmgtan_kullanici.Text = "Kullanıcılar"
        '
        'cmgtan_kulgrp
        '
        Me.cmgtan_kulgrp.Name = "cmgtan_kulgrp"
        Me.cmgtan_kulgrp.Size = New System.Drawing.Size(264, 22)
        Me.cmgtan_kulgrp.Text = "Kullanıcı Grupları"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(261, 6)
        '
        'cmgtan_ilet
        '
        Me.cmgtan_ilet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmgtan_sms, Me.cmgtan_mail})
        Me.cmgtan_ilet.Name = "cmgtan_ilet"
        Me.cmgtan_ilet.Size = New System.Drawing.Size(264, 22)
        Me.cmgtan_ilet.Text = "İletişim Tanımları"
        '
        'cmgtan_sms
        '
        Me.cmgtan_sms.Name = "cmgtan_sms"
        Me.cmgtan_sms.Size = New System.Drawing.Size(165, 22)
        Me.cmgtan_sms.Text = "SMS Tanımları"
        '
        'cmgtan_mail
        '
        Me.cmgtan_mail.Name = "cmgtan_mail"
        Me.cmgtan_mail.Size = New System.Drawing.Size(165, 22)
        Me.cmgtan_mail.Text = "E-Posta Tanımları"
        '
        'cmmotoparamet
        '
        Me.cmmotoparamet.Image = CType(resources.GetObject("cmmotoparamet.Image"), System.Drawing.Image)
        Me.cmmotoparamet.Name = "cmmotoparamet"
        Me.cmmotoparamet.Size = New System.Drawing.Size(264, 22)
        Me.cmmotoparamet.Text = "Otomasyon Parametreleri"
        '
        'cmmmarkasaparamet
        '
        Me.cmmmarkasaparamet.Image = CType(resources.GetObject("cmmmarkasaparamet.Image"), System.Drawing.Image)
        Me.cmmmarkasaparamet.Name = "cmmmarkasaparamet"
        Me.cmmmarkasaparamet.Size = New System.Drawing.Size(264, 22)
        Me.cmmmarkasaparamet.Text = "Market Yazarkasa-POS Parametreleri"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrgBar, Me.ToolStripStatusLabel6, Me.lb_belt, Me.lb_sube, Me.ToolStripStatusLabel1, Me.lb_subead, Me.ToolStripStatusLabel3, Me.lb_kullanici, Me.ToolStripStatusLabel2, Me.tlmesaj})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 702)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1297, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'PrgBar
        '
        Me.PrgBar.Name = "PrgBar"
        Me.PrgBar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrgBar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel6.Text = "|"
        '
        'lb_belt
        '
        Me.lb_belt.Name = "lb_belt"
        Me.lb_belt.Size = New System.Drawing.Size(61, 17)
        Me.lb_belt.Text = "Şube No:"
        '
        'lb_sube
        '
        Me.lb_sube.Name = "lb_sube"
        Me.lb_sube.Size = New System.Drawing.Size(15, 17)
        Me.lb_sube.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'lb_subead
        '
        Me.lb_subead.Name = "lb_subead"
        Me.lb_subead.Size = New System.Drawing.Size(37, 17)
        Me.lb_subead.Text = "Şube"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'lb_kullanici
        '
        Me.lb_kullanici.Image = CType(resources.GetObject("lb_kullanici.Image"), System.Drawing.Image)
        Me.lb_kullanici.Name = "lb_kullanici"
        Me.lb_kullanici.Size = New System.Drawing.Size(70, 17)
        Me.lb_kullanici.Text = "Kullanıcı"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'tlmesaj
        '
        Me.tlmesaj.Name = "tlmesaj"
        Me.tlmesaj.Size = New System.Drawing.Size(42, 17)
        Me.tlmesaj.Text = "Mesaj"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.lblvt, Me.Labelfirma})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1297, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'lblvt
        '
        Me.lblvt.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblvt.Name = "lblvt"
        Me.lblvt.Size = New System.Drawing.Size(23, 22)
        Me.lblvt.Text = "VT"
        '
        'Labelfirma
        '
        Me.Labelfirma.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Labelfirma.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelfirma.Name = "Labelfirma"
        Me.Labelfirma.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Labelfirma.Size = New System.Drawing.Size(80, 22)
        Me.Labelfirma.Text = "Firma Adı"
        Me.Labelfirma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
        Me.GroupBox1.Controls.Add(Me.EcrSerialNoComboBox)
        Me.GroupBox1.Controls.Add(Me.ListenIP)
        Me.GroupBox1.Controls.Add(Me.ListenPort)
        Me.GroupBox1.Controls.Add(Me.lblstrCN)
        Me.GroupBox1.Controls.Add(Me.lblsms_yetkiligsm)
        Me.GroupBox1.Controls.Add(Me.lblsms_pass)
        Me.GroupBox1.Controls.Add(Me.lblsms_server)
        Me.GroupBox1.Controls.Add(Me.lblsms_user)
        Me.GroupBox1.Controls.Add(Me.lblerr)
        Me.GroupBox1.Controls.Add(Me.labelvarsehir)
        Me.GroupBox1.Controls.Add(Me.chk_xr)
        Me.GroupBox1.Controls.Add(Me.lblkaplakacari)
        Me.GroupBox1.Controls.Add(Me.lblpandurum)
        Me.GroupBox1.Controls.Add(Me.Labelmulti)
        Me.GroupBox1.Controls.Add(Me.lblyetsifre)
        Me.GroupBox1.Controls.Add(Me.Labelposak)
        Me.GroupBox1.Controls.Add(Me.chkvrdip)
        Me.GroupBox1.Controls.Add(Me.Checksil)
        Me.GroupBox1.Controls.Add(Me.Checkduzeltme)
        Me.GroupBox1.Controls.Add(Me.Checkyenikayit)
        Me.GroupBox1.Controls.Add(Me.Checkgecmis)
        Me.GroupBox1.Controls.Add(Me.Labelgrup)
        Me.GroupBox1.Controls.Add(Me.Labelfirmakul)
        Me.GroupBox1.Controls.Add(Me.Labellst)
        Me.GroupBox1.Controls.Add(Me.Labelcon)
        Me.GroupBox1.Controls.Add(Me.Labeldidi)
        Me.GroupBox1.Controls.Add(Me.Labeljanda)
        Me.GroupBox1.Controls.Add(Me.Labeldekadres)
        Me.GroupBox1.Controls.Add(Me.Labeldekbaslik)
        Me.GroupBox1.Controls.Add(Me.Labelakkasa)
        Me.GroupBox1.Controls.Add(Me.Labelffg)
        Me.GroupBox1.Controls.Add(Me.labelil)
        Me.GroupBox1.Controls.Add(Me.Labelakrfire)
        Me.GroupBox1.Controls.Add(Me.Labelbnkmasraf)
        Me.GroupBox1.Controls.Add(Me.Labelfisk)
        Me.GroupBox1.Controls.Add(Me.Labelprsmaasgider)
        Me.GroupBox1.Controls.Add(Me.Labelposgider)
        Me.GroupBox1.Controls.Add(Me.Labeldb_pas)
        Me.GroupBox1.Controls.Add(Me.Labeldb_use)
        Me.GroupBox1.Controls.Add(Me.Labeldb)
        Me.GroupBox1.Controls.Add(Me.Labelkullid)
        Me.GroupBox1.Location = New System.Drawing.Point(75, 102)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(586, 238)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ayarlar"
        Me.GroupBox1.Visible = False
        '
        'EcrSerialNoComboBox
        '
        Me.EcrSerialNoComboBox.FormattingEnabled = True
        Me.EcrSerialNoComboBox.Location = New System.Drawing.Point(294, 27)
        Me.EcrSerialNoComboBox.Name = "EcrSerialNoComboBox"
        Me.EcrSerialNoComboBox.Size = New System.Drawing.Size(140, 21)
        Me.EcrSerialNoComboBox.TabIndex = 62
        Me.EcrSerialNoComboBox.Text = "T60000013232"
        '
        'ListenIP
        '
        Me.ListenIP.Culture = New System.Globalization.CultureInfo("")
        Me.ListenIP.Location = New System.Drawing.Point(294, 55)
        Me.ListenIP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListenIP.Mask = "###.###.###.###"
        Me.ListenIP.Name = "ListenIP"
        Me.ListenIP.Size = New System.Drawing.Size(140, 20)
        Me.ListenIP.TabIndex = 63
        Me.ListenIP.Text = "192168020061"
        '
        'ListenPort
        '
        Me.ListenPort.Location = New System.Drawing.Point(441, 28)
        Me.ListenPort.Margin = New System.Windows.Forms.Padding(4)
        Me.ListenPort.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.ListenPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ListenPort.Name = "ListenPort"
        Me.ListenPort.Size = New System.Drawing.Size(92, 20)
        Me.ListenPort.TabIndex = 64
        Me.ListenPort.Value = New Decimal(New Integer() {59000, 0, 0, 0})
        '
        'lblstrCN
        '
        Me.lblstrCN.AutoSize = True
        Me.lblstrCN.Location = New System.Drawing.Point(275, 101)
        Me.lblstrCN.Name = "lblstrCN"
        Me.lblstrCN.Size = New System.Drawing.Size(13, 13)
        Me.lblstrCN.TabIndex = 38
        Me.lblstrCN.Text = "--"
        '
        'lblsms_yetkiligsm
        '
        Me.lblsms_yetkiligsm.AutoSize = True
        Me.lblsms_yetkiligsm.Location = New System.Drawing.Point(269, 214)
        Me.lblsms_yetkiligsm.Name = "lblsms_yetkiligsm"
        Me.lblsms_yetkiligsm.Size = New System.Drawing.Size(10, 13)
        Me.lblsms_yetkiligsm.TabIndex = 37
        Me.lblsms_yetkiligsm.Text = "-"
        '
        'lblsms_pass
        '
        Me.lblsms_pass.AutoSize = True
        Me.lblsms_pass.Location = New System.Drawing.Point(230, 213)
        Me.lblsms_pass.Name = "lblsms_pass"
        Me.lblsms_pass.Size = New System.Drawing.Size(10, 13)
        Me.lblsms_pass.TabIndex = 36
        Me.lblsms_pass.Text = "-"
        '
        'lblsms_server
        '
        Me.lblsms_server.AutoSize = True
        Me.lblsms_server.Location = New System.Drawing.Point(200, 210)
        Me.lblsms_server.Name = "lblsms_server"
        Me.lblsms_server.Size = New System.Drawing.Size(10, 13)
        Me.lblsms_server.TabIndex = 35
        Me.lblsms_server.Text = "-"
        '
        'lblsms_user
        '
        Me.lblsms_user.AutoSize = True
        Me.lblsms_user.Location = New System.Drawing.Point(165, 215)
        Me.lblsms_user.Name = "lblsms_user"
        Me.lblsms_user.Size = New System.Drawing.Size(10, 13)
        Me.lblsms_user.TabIndex = 34
        Me.lblsms_user.Text = "-"
        '
        'lblerr
        '
        Me.lblerr.AutoSize = True
        Me.lblerr.Location = New System.Drawing.Point(101, 215)
        Me.lblerr.Name = "lblerr"
        Me.lblerr.Size = New System.Drawing.Size(13, 13)
        Me.lblerr.TabIndex = 33
        Me.lblerr.Text = "0"
        Me.lblerr.Visible = False
        '
        'labelvarsehir
        '
        Me.labelvarsehir.AutoSize = True
        Me.labelvarsehir.Location = New System.Drawing.Point(139, 191)
        Me.labelvarsehir.Name = "labelvarsehir"
        Me.labelvarsehir.Size = New System.Drawing.Size(44, 13)
        Me.labelvarsehir.TabIndex = 32
        Me.labelvarsehir.Text = "ADANA"
        '
        'chk_xr
        '
        Me.chk_xr.AutoSize = True
        Me.chk_xr.Location = New System.Drawing.Point(140, 161)
        Me.chk_xr.Name = "chk_xr"
        Me.chk_xr.Size = New System.Drawing.Size(65, 17)
        Me.chk_xr.TabIndex = 31
        Me.chk_xr.Text = "XR TPT"
        Me.chk_xr.UseVisualStyleBackColor = True
        '
        'lblkaplakacari
        '
        Me.lblkaplakacari.AutoSize = True
        Me.lblkaplakacari.Location = New System.Drawing.Point(50, 215)
        Me.lblkaplakacari.Name = "lblkaplakacari"
        Me.lblkaplakacari.Size = New System.Drawing.Size(13, 13)
        Me.lblkaplakacari.TabIndex = 30
        Me.lblkaplakacari.Text = "0"
        Me.lblkaplakacari.Visible = False
        '
        'lblpandurum
        '
        Me.lblpandurum.AutoSize = True
        Me.lblpandurum.Location = New System.Drawing.Point(22, 213)
        Me.lblpandurum.Name = "lblpandurum"
        Me.lblpandurum.Size = New System.Drawing.Size(13, 13)
        Me.lblpandurum.TabIndex = 29
        Me.lblpandurum.Text = "1"
        Me.lblpandurum.Visible = False
        '
        'Labelmulti
        '
        Me.Labelmulti.AutoSize = True
        Me.Labelmulti.Location = New System.Drawing.Point(107, 187)
        Me.Labelmulti.Name = "Labelmulti"
        Me.Labelmulti.Size = New System.Drawing.Size(13, 13)
        Me.Labelmulti.TabIndex = 28
        Me.Labelmulti.Text = "0"
        '
        'lblyetsifre
        '
        Me.lblyetsifre.AutoSize = True
        Me.lblyetsifre.Location = New System.Drawing.Point(77, 190)
        Me.lblyetsifre.Name = "lblyetsifre"
        Me.lblyetsifre.Size = New System.Drawing.Size(13, 13)
        Me.lblyetsifre.TabIndex = 27
        Me.lblyetsifre.Text = "0"
        '
        'Labelposak
        '
        Me.Labelposak.AutoSize = True
        Me.Labelposak.Location = New System.Drawing.Point(50, 192)
        Me.Labelposak.Name = "Labelposak"
        Me.Labelposak.Size = New System.Drawing.Size(13, 13)
        Me.Labelposak.TabIndex = 26
        Me.Labelposak.Text = "0"
        '
        'chkvrdip
        '
        Me.chkvrdip.AutoSize = True
        Me.chkvrdip.Location = New System.Drawing.Point(140, 134)
        Me.chkvrdip.Name = "chkvrdip"
        Me.chkvrdip.Size = New System.Drawing.Size(72, 17)
        Me.chkvrdip.TabIndex = 25
        Me.chkvrdip.Text = "VRD İptal"
        Me.chkvrdip.UseVisualStyleBackColor = True
        '
        'Checksil
        '
        Me.Checksil.AutoSize = True
        Me.Checksil.Location = New System.Drawing.Point(140, 107)
        Me.Checksil.Name = "Checksil"
        Me.Checksil.Size = New System.Drawing.Size(51, 17)
        Me.Checksil.TabIndex = 24
        Me.Checksil.Text = "Silme"
        Me.Checksil.UseVisualStyleBackColor = True
        '
        'Checkduzeltme
        '
        Me.Checkduzeltme.AutoSize = True
        Me.Checkduzeltme.Location = New System.Drawing.Point(140, 80)
        Me.Checkduzeltme.Name = "Checkduzeltme"
        Me.Checkduzeltme.Size = New System.Drawing.Size(70, 17)
        Me.Checkduzeltme.TabIndex = 23
        Me.Checkduzeltme.Text = "Düzeltme"
        Me.Checkduzeltme.UseVisualStyleBackColor = True
        '
        'Checkyenikayit
        '
        Me.Checkyenikayit.AutoSize = True
        Me.Checkyenikayit.Location = New System.Drawing.Point(140, 53)
        Me.Checkyenikayit.Name = "Checkyenikayit"
        Me.Checkyenikayit.Size = New System.Drawing.Size(73, 17)
        Me.Checkyenikayit.TabIndex = 22
        Me.Checkyenikayit.Text = "Yeni Kayıt"
        Me.Checkyenikayit.UseVisualStyleBackColor = True
        '
        'Checkgecmis
        '
        Me.Checkgecmis.AutoSize = True
        Me.Checkgecmis.Location = New System.Drawing.Point(140, 26)
        Me.Checkgecmis.Name = "Checkgecmis"
        Me.Checkgecmis.Size = New System.Drawing.Size(61, 17)
        Me.Checkgecmis.TabIndex = 21
        Me.Checkgecmis.Text = "Geçmiş"
        Me.Checkgecmis.UseVisualStyleBackColor = True
        '
        'Labelgrup
        '
        Me.Labelgrup.AutoSize = True
        Me.Labelgrup.Location = New System.Drawing.Point(22, 190)
        Me.Labelgrup.Name = "Labelgrup"
        Me.Labelgrup.Size = New System.Drawing.Size(13, 13)
        Me.Labelgrup.TabIndex = 20
        Me.Labelgrup.Text = "0"
        '
        'Labelfirmakul
        '
        Me.Labelfirmakul.AutoSize = True
        Me.Labelfirmakul.Location = New System.Drawing.Point(107, 162)
        Me.Labelfirmakul.Name = "Labelfirmakul"
        Me.Labelfirmakul.Size = New System.Drawing.Size(13, 13)
        Me.Labelfirmakul.TabIndex = 19
        Me.Labelfirmakul.Text = "0"
        '
        'Labellst
        '
        Me.Labellst.AutoSize = True
        Me.Labellst.Location = New System.Drawing.Point(76, 158)
        Me.Labellst.Name = "Labellst"
        Me.Labellst.Size = New System.Drawing.Size(13, 13)
        Me.Labellst.TabIndex = 18
        Me.Labellst.Text = "0"
        '
        'Labelcon
        '
        Me.Labelcon.AutoSize = True
        Me.Labelcon.Location = New System.Drawing.Point(46, 162)
        Me.Labelcon.Name = "Labelcon"
        Me.Labelcon.Size = New System.Drawing.Size(13, 13)
        Me.Labelcon.TabIndex = 17
        Me.Labelcon.Text = "0"
        '
        'Labeldidi
        '
        Me.Labeldidi.AutoSize = True
        Me.Labeldidi.Location = New System.Drawing.Point(107, 98)
        Me.Labeldidi.Name = "Labeldidi"
        Me.Labeldidi.Size = New System.Drawing.Size(13, 13)
        Me.Labeldidi.TabIndex = 16
        Me.Labeldidi.Text = "0"
        '
        'Labeljanda
        '
        Me.Labeljanda.AutoSize = True
        Me.Labeljanda.Location = New System.Drawing.Point(77, 134)
        Me.Labeljanda.Name = "Labeljanda"
        Me.Labeljanda.Size = New System.Drawing.Size(13, 13)
        Me.Labeljanda.TabIndex = 15
        Me.Labeljanda.Text = "0"
        '
        'Labeldekadres
        '
        Me.Labeldekadres.AutoSize = True
        Me.Labeldekadres.Location = New System.Drawing.Point(22, 134)
        Me.Labeldekadres.Name = "Labeldekadres"
        Me.Labeldekadres.Size = New System.Drawing.Size(13, 13)
        Me.Labeldekadres.TabIndex = 14
        Me.Labeldekadres.Text = "0"
        '
        'Labeldekbaslik
        '
        Me.Labeldekbaslik.AutoSize = True
        Me.Labeldekbaslik.Location = New System.Drawing.Point(77, 98)
        Me.Labeldekbaslik.Name = "Labeldekbaslik"
        Me.Labeldekbaslik.Size = New System.Drawing.Size(13, 13)
        Me.Labeldekbaslik.TabIndex = 13
        Me.Labeldekbaslik.Text = "0"
        '
        'Labelakkasa
        '
        Me.Labelakkasa.AutoSize = True
        Me.Labelakkasa.Location = New System.Drawing.Point(22, 162)
        Me.Labelakkasa.Name = "Labelakkasa"
        Me.Labelakkasa.Size = New System.Drawing.Size(13, 13)
        Me.Labelakkasa.TabIndex = 12
        Me.Labelakkasa.Text = "0"
        '
        'Labelffg
        '
        Me.Labelffg.AutoSize = True
        Me.Labelffg.Location = New System.Drawing.Point(46, 134)
        Me.Labelffg.Name = "Labelffg"
        Me.Labelffg.Size = New System.Drawing.Size(13, 13)
        Me.Labelffg.TabIndex = 11
        Me.Labelffg.Text = "0"
        '
        'labelil
        '
        Me.labelil.AutoSize = True
        Me.labelil.Location = New System.Drawing.Point(77, 66)
        Me.labelil.Name = "labelil"
        Me.labelil.Size = New System.Drawing.Size(13, 13)
        Me.labelil.TabIndex = 10
        Me.labelil.Text = "0"
        '
        'Labelakrfire
        '
        Me.Labelakrfire.AutoSize = True
        Me.Labelakrfire.Location = New System.Drawing.Point(107, 66)
        Me.Labelakrfire.Name = "Labelakrfire"
        Me.Labelakrfire.Size = New System.Drawing.Size(13, 13)
        Me.Labelakrfire.TabIndex = 9
        Me.Labelakrfire.Text = "0"
        '
        'Labelbnkmasraf
        '
        Me.Labelbnkmasraf.AutoSize = True
        Me.Labelbnkmasraf.Location = New System.Drawing.Point(107, 26)
        Me.Labelbnkmasraf.Name = "Labelbnkmasraf"
        Me.Labelbnkmasraf.Size = New System.Drawing.Size(13, 13)
        Me.Labelbnkmasraf.TabIndex = 8
        Me.Labelbnkmasraf.Text = "0"
        '
        'Labelfisk
        '
        Me.Labelfisk.AutoSize = True
        Me.Labelfisk.Location = New System.Drawing.Point(46, 98)
        Me.Labelfisk.Name = "Labelfisk"
        Me.Labelfisk.Size = New System.Drawing.Size(13, 13)
        Me.Labelfisk.TabIndex = 7
        Me.Labelfisk.Text = "0"
        '
        'Labelprsmaasgider
        '
        Me.Labelprsmaasgider.AutoSize = True
        Me.Labelprsmaasgider.Location = New System.Drawing.Point(107, 134)
        Me.Labelprsmaasgider.Name = "Labelprsmaasgider"
        Me.Labelprsmaasgider.Size = New System.Drawing.Size(13, 13)
        Me.Labelprsmaasgider.TabIndex = 6
        Me.Labelprsmaasgider.Text = "0"
        '
        'Labelposgider
        '
        Me.Labelposgider.AutoSize = True
        Me.Labelposgider.Location = New System.Drawing.Point(46, 66)
        Me.Labelposgider.Name = "Labelposgider"
        Me.Labelposgider.Size = New System.Drawing.Size(13, 13)
        Me.Labelposgider.TabIndex = 4
        Me.Labelposgider.Text = "0"
        '
        'Labeldb_pas
        '
        Me.Labeldb_pas.AutoSize = True
        Me.Labeldb_pas.Location = New System.Drawing.Point(77, 26)
        Me.Labeldb_pas.Name = "Labeldb_pas"
        Me.Labeldb_pas.Size = New System.Drawing.Size(13, 13)
        Me.Labeldb_pas.TabIndex = 3
        Me.Labeldb_pas.Text = "0"
        '
        'Labeldb_use
        '
        Me.Labeldb_use.AutoSize = True
        Me.Labeldb_use.Location = New System.Drawing.Point(46, 26)
        Me.Labeldb_use.Name = "Labeldb_use"
        Me.Labeldb_use.Size = New System.Drawing.Size(13, 13)
        Me.Labeldb_use.TabIndex = 2
        Me.Labeldb_use.Text = "0"
        '
        'Labeldb
        '
        Me.Labeldb.AutoSize = True
        Me.Labeldb.Location = New System.Drawing.Point(22, 66)
        Me.Labeldb.Name = "Labeldb"
        Me.Labeldb.Size = New System.Drawing.Size(13, 13)
        Me.Labeldb.TabIndex = 1
        Me.Labeldb.Text = "0"
        '
        'Labelkullid
        '
        Me.Labelkullid.AutoSize = True
        Me.Labelkullid.BackColor = System.Drawing.SystemColors.Control
        Me.Labelkullid.Location = New System.Drawing.Point(22, 26)
        Me.Labelkullid.Name = "Labelkullid"
        Me.Labelkullid.Size = New System.Drawing.Size(13, 13)
        Me.Labelkullid.TabIndex = 0
        Me.Labelkullid.Text = "0"
        '
        'img32
        '
        Me.img32.ImageStream = CType(resources.GetObject("img32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img32.TransparentColor = System.Drawing.Color.Transparent
        Me.img32.Images.SetKeyName(0, "shape-move-back-icon.png")
        Me.img32.Images.SetKeyName(1, "list.png")
        Me.img32.Images.SetKeyName(2, "Apple-Menu-items-icon.png")
        Me.img32.Images.SetKeyName(3, "_mahsupfisliste.png")
        Me.img32.Images.SetKeyName(4, "File-List-icon.png")
        Me.img32.Images.SetKeyName(5, "Apple-Menu-2-icon (1).png")
        Me.img32.Images.SetKeyName(6, "database table32x32 24-bit.png")
        Me.img32.Images.SetKeyName(7, "user-group-icon.png")
        Me.img32.Images.SetKeyName(8, "copy32x32 24-bit.png")
        Me.img32.Images.SetKeyName(9, "Transfer-Document-icon.png")
        Me.img32.Images.SetKeyName(10, "user_waiter.png")
        Me.img32.Images.SetKeyName(11, "Useron.png")
        Me.img32.Images.SetKeyName(12, "Send-Document-icon.png")
        Me.img32.Images.SetKeyName(13, "my cases232x32 24-bit.png")
        Me.img32.Images.SetKeyName(14, "to-do-list-icon.png")
        Me.img32.Images.SetKeyName(15, "invoice3.png")
        Me.img32.Images.SetKeyName(16, "_invoice.png")
        Me.img32.Images.SetKeyName(17, "invoice2.png")
        Me.img32.Images.SetKeyName(18, "bank2.png")
        Me.img32.Images.SetKeyName(19, "db-upload.png")
        Me.img32.Images.SetKeyName(20, "database list132x32 24-bit.png")
        Me.img32.Images.SetKeyName(21, "credit-card-32x32.png")
        Me.img32.Images.SetKeyName(22, "safe7.png")
        Me.img32.Images.SetKeyName(23, "iinvoices-icon.png")
        Me.img32.Images.SetKeyName(24, "folder-blue-down.png")
        Me.img32.Images.SetKeyName(25, "gaspump (1).png")
        Me.img32.Images.SetKeyName(26, "cash-register-2-icon (1).png")
        Me.img32.Images.SetKeyName(27, "paste.png")
        Me.img32.Images.SetKeyName(28, "folder-documents-icon.png")
        Me.img32.Images.SetKeyName(29, "p6_tahsilat.png")
        Me.img32.Images.SetKeyName(30, "p7_list_5icon.png")
        Me.img32.Images.SetKeyName(31, "p6_vost.png")
        Me.img32.Images.SetKeyName(32, "Iconfactory-icon.png")
        Me.img32.Images.SetKeyName(33, "Log-Out-icon.png")
        Me.img32.Images.SetKeyName(34, "notice.png")
        Me.img32.Images.SetKeyName(35, "button blue alt.png")
        '
        'PanelMesaj
        '
        Me.PanelMesaj.BackColor = System.Drawing.Color.Silver
        Me.PanelMesaj.Controls.Add(Me.Panel5)
        Me.PanelMesaj.Controls.Add(Me.txtjannot)
        Me.PanelMesaj.Controls.Add(Me.Panel1)
        Me.PanelMesaj.Controls.Add(Me.Panel3)
        Me.PanelMesaj.Controls.Add(Me.Panel2)
        Me.PanelMesaj.Location = New System.Drawing.Point(920, 72)
        Me.PanelMesaj.Name = "PanelMesaj"
        Me.PanelMesaj.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.PanelMesaj.Size = New System.Drawing.Size(367, 373)
        Me.PanelMesaj.TabIndex = 13
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(22, 52)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(4, 297)
        Me.Panel5.TabIndex = 6
        '
        'txtjannot
        '
        Me.txtjannot.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtjannot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtjannot.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtjannot.Location = New System.Drawing.Point(22, 52)
        Me.txtjannot.Multiline = True
        Me.txtjannot.Name = "txtjannot"
        Me.txtjannot.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtjannot.Size = New System.Drawing.Size(335, 297)
        Me.txtjannot.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(22, 297)
        Me.Panel1.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel3.Controls.Add(Me.DateTimePicker1)
        Me.Panel3.Controls.Add(Me.btnj_sil)
        Me.Panel3.Controls.Add(Me.btnj_yenile)
        Me.Panel3.Controls.Add(Me.btnj_kaydet)
        Me.Panel3.Controls.Add(Me.btnpanAc)
        Me.Panel3.Controls.Add(Me.btnpanKapa)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 349)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(357, 24)
        Me.Panel3.TabIndex = 3
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Dock = System.Windows.Forms.DockStyle.Right
        Me.DateTimePicker1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(171, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(186, 23)
        Me.DateTimePicker1.TabIndex = 6
        '
        'btnj_sil
        '
        Me.btnj_sil.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnj_sil.Image = CType(resources.GetObject("btnj_sil.Image"), System.Drawing.Image)
        Me.btnj_sil.Location = New System.Drawing.Point(112, 0)
        Me.btnj_sil.Name = "btnj_sil"
        Me.btnj_sil.Size = New System.Drawing.Size(28, 24)
        Me.btnj_sil.TabIndex = 5
        Me.btnj_sil.UseVisualStyleBackColor = True
        '
        'btnj_yenile
        '
        Me.btnj_yenile.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnj_yenile.Image = CType(resources.GetObject("btnj_yenile.Image"), System.Drawing.Image)
        Me.btnj_yenile.Location = New System.Drawing.Point(84, 0)
        Me.btnj_yenile.Name = "btnj_yenile"
        Me.btnj_yenile.Size = New System.Drawing.Size(28, 24)
        Me.btnj_yenile.TabIndex = 4
        Me.btnj_yenile.UseVisualStyleBackColor = True
        '
        'btnj_kaydet
        '
        Me.btnj_kaydet.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnj_kaydet.Image = CType(resources.GetObject("btnj_kaydet.Image"), System.Drawing.Image)
        Me.btnj_kaydet.Location = New System.Drawing.Point(56, 0)
        Me.btnj_kaydet.Name = "btnj_kaydet"
        Me.btnj_kaydet.Size = New System.Drawing.Size(28, 24)
        Me.btnj_kaydet.TabIndex = 3
        Me.btnj_kaydet.UseVisualStyleBackColor = True
        '
        'btnpanAc
        '
        Me.btnpanAc.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnpanAc.Image = CType(resources.GetObject("btnpanAc.Image"), System.Drawing.Image)
        Me.btnpanAc.Location = New System.Drawing.Point(28, 0)
        Me.btnpanAc.Name = "btnpanAc"
        Me.btnpanAc.Size = New System.Drawing.Size(28, 24)
        Me.btnpanAc.TabIndex = 2
        Me.btnpanAc.UseVisualStyleBackColor = True
        '
        'btnpanKapa
        '
        Me.btnpanKapa.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnpanKapa.Image = CType(resources.GetObject("btnpanKapa.Image"), System.Drawing.Image)
        Me.btnpanKapa.Location = New System.Drawing.Point(0, 0)
        Me.btnpanKapa.Name = "btnpanKapa"
        Me.btnpanKapa.Size = New System.Drawing.Size(28, 24)
        Me.btnpanKapa.TabIndex = 3
        Me.btnpanKapa.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Controls.Add(Me.StatusStrip1)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(357, 52)
        Me.Panel2.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackgroundImage = CType(resources.GetObject("ToolStrip2.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip2.Location = New System.Drawing.Point(24, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(333, 31)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton1.Text = "Kullanıcı Değiştir"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5})
        Me.StatusStrip1.Location = New System.Drawing.Point(24, 30)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(333, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel4.Text = " V6 SIM"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(262, 17)
        Me.ToolStripStatusLabel5.Text = "                                                      Kullanıcı Ajandası"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(24, 52)
        Me.Panel6.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 698)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1297, 4)
        Me.Panel4.TabIndex = 15
        '
        'TimerStart
        '
        Me.TimerStart.Interval = 5000
        '
        'lblaktive
        '
        Me.lblaktive.AutoSize = True
        Me.lblaktive.BackColor = System.Drawing.Color.Red
        Me.lblaktive.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblaktive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblaktive.ForeColor = System.Drawing.Color.White
        Me.lblaktive.Location = New System.Drawing.Point(0, 682)
        Me.lblaktive.Name = "lblaktive"
        Me.lblaktive.Size = New System.Drawing.Size(314, 16)
        Me.lblaktive.TabIndex = 17
        Me.lblaktive.Text = "Başlangıç Ayarları Yapılandırılıyor... Lütfen Bekleyiniz.."
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'PanelNet
        '
        Me.PanelNet.BackColor = System.Drawing.Color.Silver
        Me.PanelNet.Controls.Add(Me.Labelprstop)
        Me.PanelNet.Controls.Add(Me.Label16)
        Me.PanelNet.Controls.Add(Me.Labelalcek1)
        Me.PanelNet.Controls.Add(Me.Label12)
        Me.PanelNet.Controls.Add(Me.Labelksalkur)
        Me.PanelNet.Controls.Add(Me.Label14)
        Me.PanelNet.Controls.Add(Me.Labelvercek1)
        Me.PanelNet.Controls.Add(Me.Label8)
        Me.PanelNet.Controls.Add(Me.Labelcbtop)
        Me.PanelNet.Controls.Add(Me.Label10)
        Me.PanelNet.Controls.Add(Me.Labelbnkal)
        Me.PanelNet.Controls.Add(Me.Label2)
        Me.PanelNet.Controls.Add(Me.Labelemalistop)
        Me.PanelNet.Controls.Add(Me.Label5)
        Me.PanelNet.Controls.Add(Me.Labelakalistop)
        Me.PanelNet.Controls.Add(Me.Label6)
        Me.PanelNet.Controls.Add(Me.Labelcatop)
        Me.PanelNet.Controls.Add(Me.Label3)
        Me.PanelNet.Controls.Add(Me.Panel8)
        Me.PanelNet.Controls.Add(Me.Panel9)
        Me.PanelNet.Controls.Add(Me.Panel11)
        Me.PanelNet.Location = New System.Drawing.Point(920, 459)
        Me.PanelNet.Name = "PanelNet"
        Me.PanelNet.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.PanelNet.Size = New System.Drawing.Size(367, 212)
        Me.PanelNet.TabIndex = 19
        '
        'Labelprstop
        '
        Me.Labelprstop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelprstop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelprstop.Location = New System.Drawing.Point(110, 184)
        Me.Labelprstop.Name = "Labelprstop"
        Me.Labelprstop.Size = New System.Drawing.Size(91, 20)
        Me.Labelprstop.TabIndex = 24
        Me.Labelprstop.Text = "0,00"
        Me.Labelprstop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(31, 184)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 19)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Personeller :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelalcek1
        '
        Me.Labelalcek1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelalcek1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelalcek1.Location = New System.Drawing.Point(110, 159)
        Me.Labelalcek1.Name = "Labelalcek1"
        Me.Labelalcek1.Size = New System.Drawing.Size(91, 20)
        Me.Labelalcek1.TabIndex = 22
        Me.Labelalcek1.Text = "0,00"
        Me.Labelalcek1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(31, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 19)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Çek Portföyü :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelksalkur
        '
        Me.Labelksalkur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelksalkur.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelksalkur.Location = New System.Drawing.Point(110, 134)
        Me.Labelksalkur.Name = "Labelksalkur"
        Me.Labelksalkur.Size = New System.Drawing.Size(91, 20)
        Me.Labelksalkur.TabIndex = 20
        Me.Labelksalkur.Text = "0,00"
        Me.Labelksalkur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(31, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 19)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Kasalar :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelvercek1
        '
        Me.Labelvercek1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelvercek1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelvercek1.Location = New System.Drawing.Point(278, 59)
        Me.Labelvercek1.Name = "Labelvercek1"
        Me.Labelvercek1.Size = New System.Drawing.Size(79, 20)
        Me.Labelvercek1.TabIndex = 18
        Me.Labelvercek1.Text = "0,00"
        Me.Labelvercek1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(209, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 19)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Çek Borçları :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelcbtop
        '
        Me.Labelcbtop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelcbtop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelcbtop.Location = New System.Drawing.Point(278, 34)
        Me.Labelcbtop.Name = "Labelcbtop"
        Me.Labelcbtop.Size = New System.Drawing.Size(79, 20)
        Me.Labelcbtop.TabIndex = 16
        Me.Labelcbtop.Text = "0,00"
        Me.Labelcbtop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(209, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 19)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Borçlar :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelbnkal
        '
        Me.Labelbnkal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelbnkal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelbnkal.Location = New System.Drawing.Point(110, 109)
        Me.Labelbnkal.Name = "Labelbnkal"
        Me.Labelbnkal.Size = New System.Drawing.Size(91, 20)
        Me.Labelbnkal.TabIndex = 14
        Me.Labelbnkal.Text = "0,00"
        Me.Labelbnkal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(31, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Bankalar :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelemalistop
        '
        Me.Labelemalistop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelemalistop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelemalistop.Location = New System.Drawing.Point(110, 84)
        Me.Labelemalistop.Name = "Labelemalistop"
        Me.Labelemalistop.Size = New System.Drawing.Size(91, 20)
        Me.Labelemalistop.TabIndex = 12
        Me.Labelemalistop.Text = "0,00"
        Me.Labelemalistop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(31, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 19)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Emt. Değeri :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelakalistop
        '
        Me.Labelakalistop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelakalistop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelakalistop.Location = New System.Drawing.Point(110, 59)
        Me.Labelakalistop.Name = "Labelakalistop"
        Me.Labelakalistop.Size = New System.Drawing.Size(91, 20)
        Me.Labelakalistop.TabIndex = 10
        Me.Labelakalistop.Text = "0,00"
        Me.Labelakalistop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(31, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 19)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Akr.Değeri :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelcatop
        '
        Me.Labelcatop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelcatop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelcatop.Location = New System.Drawing.Point(110, 34)
        Me.Labelcatop.Name = "Labelcatop"
        Me.Labelcatop.Size = New System.Drawing.Size(91, 20)
        Me.Labelcatop.TabIndex = 8
        Me.Labelcatop.Text = "0,00"
        Me.Labelcatop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(31, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "C/H Alacaklar :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(22, 23)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(4, 189)
        Me.Panel8.TabIndex = 6
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(0, 23)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(22, 189)
        Me.Panel9.TabIndex = 4
        '
        'Panel11
        '
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel11.Controls.Add(Me.StatusStrip2)
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(357, 23)
        Me.Panel11.TabIndex = 0
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.Labelnet})
        Me.StatusStrip2.Location = New System.Drawing.Point(24, 1)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(333, 22)
        Me.StatusStrip2.TabIndex = 3
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmnisyenile})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(183, 20)
        Me.ToolStripDropDownButton1.Text = "Net İşletme Sermaye Özeti : "
        '
        'cmmnisyenile
        '
        Me.cmmnisyenile.Image = CType(resources.GetObject("cmmnisyenile.Image"), System.Drawing.Image)
        Me.cmmnisyenile.Name = "cmmnisyenile"
        Me.cmmnisyenile.Size = New System.Drawing.Size(105, 22)
        Me.cmmnisyenile.Text = "Yenile"
        '
        'Labelnet
        '
        Me.Labelnet.BackColor = System.Drawing.SystemColors.Control
        Me.Labelnet.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelnet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Labelnet.Name = "Labelnet"
        Me.Labelnet.Size = New System.Drawing.Size(36, 17)
        Me.Labelnet.Text = "0,00"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(24, 23)
        Me.Panel12.TabIndex = 5
        '
        'MDI1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1297, 724)
        Me.Controls.Add(Me.PanelNet)
        Me.Controls.Add(Me.lblaktive)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PanelMesaj)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDI1"
        Me.Text = "Nexo Petworks-6"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ListenPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMesaj.ResumeLayout(False)
        Me.PanelMesaj.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PanelNet.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
