''' <summary>
''' Usage codes: outputs are numbered 1 to 6, and the error-tracking codes 999 and 888 are kept
''' apart from them.
''' </summary>
Public Enum MetricCode
   None = 0
   SDS_VisioOutput = 1
   SDS_CLIOutput = 2
   SDS_DocOutput = 3
   SDS_RDSQuestionaireOutput = 4
   SDS_CopyToMyportfolio = 5
   SDS_Lite_VisioOutput = 6
   'error tracking
   SDS_ExceptionOccured = 999
   SDS_ASUPImportingErrorReport = 888
End Enum
