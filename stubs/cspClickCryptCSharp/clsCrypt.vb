' Stand-in for the maker's cspClickCryptCSharp library: the classes that jalveNex imports and never calls.
Namespace cspClickCryptCSharp

    Public Class clsCrypt
    End Class

    Public Class clsComVar
    End Class
End Namespace
