' Stand-in for the finger-vein reader library's data type (a device that can't be had here).
' JohmonParams (001) only holds an array of it; no job reads it.
Public Class FingerveinsData
End Class
