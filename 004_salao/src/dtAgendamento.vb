Partial Class dtagendamento
End Class
