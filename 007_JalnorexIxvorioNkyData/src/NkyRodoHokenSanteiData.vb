Partial Class NkyRodoHokenSanteiData
End Class
