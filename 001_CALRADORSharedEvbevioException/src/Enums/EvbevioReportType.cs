/*
 * Report failure kinds carried by EvbevioReportException, written to JSON by member name.
 */
namespace CALRADOR.Shared.EvbevioException.Enums;

public enum EvbevioReportType
{
    ReportHandlerNotFound,
    ReportNotFound,
    PrinterNotFound,
    DllLoadingError,
}
