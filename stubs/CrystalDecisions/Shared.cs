// Stand-in for Crystal Reports' CrystalDecisions.Shared: the types the program names.
namespace CrystalDecisions.Shared
{
    /// <summary>The request a cached report is asked for (passed to ICachedReport.GetCustomizedCacheKey).</summary>
    public class RequestContext
    {
    }

    /// <summary>Export settings of a report; the program names the type only (a ToolboxBitmap attribute).</summary>
    public class ExportOptions
    {
    }

    /// <summary>File formats of ReportDocument.ExportToDisk; the program exports PDF only.</summary>
    public enum ExportFormatType
    {
        PortableDocFormat
    }
}
