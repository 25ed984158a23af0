Imports System.Data.SqlClient
''' <summary>
''' Controls, tabs and header labels come from the designer half's InitializeComponent.
''' </summary>
Public Class frm_ayarlar

   
  
End Class
