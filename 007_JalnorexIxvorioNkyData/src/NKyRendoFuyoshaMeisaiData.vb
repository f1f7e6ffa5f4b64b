Partial Public Class NKyRendoFuyoshaMeisaiData
End Class
