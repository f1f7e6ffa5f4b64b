Partial Class NkyKyuyoGensenTokureiKisoData
    Partial Class M_NkyKyuyoGensenTokureiKisoDataTable

    End Class

End Class
