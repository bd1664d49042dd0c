Partial Class dsImpegno
End Class

Partial Class dsImpegno

    Partial Class ImpegnoDataTable

    End Class

End Class
