Public Class form_neuesbild
End Class
