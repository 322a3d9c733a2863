''' <summary>
''' The activation key's own check. Its rule is not in these sources, so this check refuses every
''' key: the activation stays in force and no key passes it.
''' </summary>
Class ChkKeyAtt

    Friend Function CheckKeyAtt(ByVal dr As DataRow) As Boolean
        Return False
    End Function

End Class
