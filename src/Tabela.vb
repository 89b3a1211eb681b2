' Opened only by geom.cmdtabela1_Click, which no control calls; a plain form.
Public Class Tabela

End Class
