''' <summary>
''' Shows the banner relink tutorial picture (My.Resources.Banner2); opened with ShowDialog.
''' </summary>
Public Class BannerEnglish

End Class
