''' <summary>
''' Shows the banner relink tutorial picture (My.Resources.Banner1); opened with ShowDialog.
''' </summary>
Public Class BannerDeutsch

End Class
