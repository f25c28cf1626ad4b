''' <summary>
''' Its only member, None, equals 0, the default of any unassigned MetricSubCode variable.
''' </summary>
Public Enum MetricSubCode
  None
End Enum
