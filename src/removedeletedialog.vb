''' <summary>
''' Asked by Remove Wallpaper: Yes removes the wallpapers and keeps their files, No deletes the
''' files too, Cancel changes nothing. The buttons' DialogResult closes the dialog.
''' </summary>
Public Class removedeletedialog

End Class
