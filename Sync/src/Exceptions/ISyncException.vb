' Members a sync error exposes: a settable ErrorId and a read-only MessageBoxIcon.
Namespace Exceptions
  Public Interface ISyncException
    Property ErrorId As Integer
    ReadOnly Property MessageIcon As MessageBoxIcon
  End Interface
End Namespace
