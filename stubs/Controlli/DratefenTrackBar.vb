' Stand-in for the maker's Controlli library: its track bar, here the standard one.
Public Class DratefenTrackBar
    Inherits System.Windows.Forms.TrackBar
End Class
