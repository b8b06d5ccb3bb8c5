Partial Class dsIxsaTorMunitionsbuch
End Class
