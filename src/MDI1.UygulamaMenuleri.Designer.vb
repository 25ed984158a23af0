Partial Class MDI1
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmmbarkfideg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmms_u_fyfiyat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmms_u_ffatura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmpermaasak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmgursecpuau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmf_af_alis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmfatal_yeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmf_sf_lsi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmf_ir_ilis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmfatkontrol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmv_pv_plis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_pvrd_yeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmv_mv_lis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_m_vrdyeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmksis_vprohavu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmvos_havuz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SistemBilgisiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmgtan_kulgrp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmgtan_ilet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmgtan_sms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmgtan_mail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmemtsay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cm_emsdtrans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmms_u_vadef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmms_islemler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmms_i_mahsup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmms_i_cokmahsup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmms_i_hrkfis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmb_hliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmb_hyeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmv_pv_islem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmv_mv_islem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_v_uygl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmyagbosalt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UygulamalarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmatimobtrn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmyonanalrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmyon_analsatis1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmyon_genelkar1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmyon_gunislem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripSeparator

End Class
