Partial Class NkyShainJyuminzeiData
End Class
