' Holds one Boolean flag visible throughout the assembly.
Namespace torvolio
Friend Module ModulAPI

    ''' <summary>
    ''' This flag is False until some other code sets it.
    ''' </summary>
    Public RazdelitelTochZapiat As Boolean

End Module
End Namespace
