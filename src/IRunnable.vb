' Declares a contract whose implementers expose one parameterless Execute routine.
Imports DevExpress.XtraEditors

Public Interface IRunnable
    Sub Execute()
End Interface
