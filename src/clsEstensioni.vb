' Registry key names of the grid layouts.
Friend NotInheritable Class clsEstensioni
    Friend Const dradeTor As String = "\merceologiche"
End Class
