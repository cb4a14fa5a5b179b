' Request verbs as an enum with explicit values, where GET is zero and so the default.
Imports System
Imports System.Runtime.CompilerServices
Imports Brivitia.Entidades


Namespace JSonEntidades.Odoo
Public Enum OdooMetodos
    [GET] = 0
    POST = 1
    PUT = 2
    PATCH = 3
End Enum
End Namespace
