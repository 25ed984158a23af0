Partial Public Class frm_lisans1
    Inherits System.Windows.Forms.Form

    ' The serial routines for the separator digits 0, 1, 2, 5 and 8 are not in the program's
    ' source. They are not invented here: they produce no serial, so the licence check that
    ' compares the serial refuses for these digits.
    Sub ayarseri1(ByVal firmaidsag3 As String)
    End Sub

    Sub ayarseri2(ByVal firmaidsag3 As String)
    End Sub

    Sub ayarseri3(ByVal firmaidsag3 As String)
    End Sub

    Sub ayarseri6(ByVal firmaidsag3 As String)
    End Sub

End Class
