Partial Class FormSolretor1ProducaoPesagens
    Inherits System.Windows.Forms.Form

End Class
