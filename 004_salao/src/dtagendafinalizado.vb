Partial Class dtagendafinalizado

    Partial Class AgendaDataTable

    End Class

End Class
