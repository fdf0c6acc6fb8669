// Stand-in for the DynaZip ActiveX interop interfaces (DZACTXLib): the control's property interface and
// its event interface, written from what the wrapper in 001 calls, because the ActiveX control cannot be had here.
namespace DZACTXLib
{
    /// <summary>
    /// The control's interface, as the wrapper reaches it through AxHost.GetOcx.
    /// </summary>
    public interface Idzactxctrl
    {
        void About();
        bool AutoSize { get; set; }
        bool Enabled { get; set; }
        bool Valid { get; set; }
        int Window { get; }
        short ActionDZ { get; set; }
        bool AddCommentFlag { get; set; }
        bool AfterDateFlag { get; set; }
        bool BackgroundProcessFlag { get; set; }
        string Comment { get; set; }
        short CompressionFactor { get; set; }
        bool ConvertLFtoCRLFFlag { get; set; }
        string Date { get; set; }
        bool DeleteOriginalFlag { get; set; }
        bool DiagnosticFlag { get; set; }
        bool DontCompressTheseSuffixesFlag { get; set; }
        bool DosifyFlag { get; set; }
        string EncryptCode { get; set; }
        bool EncryptFlag { get; set; }
        short ErrorCode { get; set; }
        string ExcludeFollowing { get; set; }
        bool ExcludeFollowingFlag { get; set; }
        string ExtProgTitle { get; set; }
        bool FixFlag { get; set; }
        bool FixHarderFlag { get; set; }
        bool GrowExistingFlag { get; set; }
        string IncludeFollowing { get; set; }
        bool IncludeOnlyFollowingFlag { get; set; }
        bool IncludeSysandHiddenFlag { get; set; }
        bool IncludeVolumeFlag { get; set; }
        string ItemList { get; set; }
        bool MajorStatusFlag { get; set; }
        int MemoryBlockSize { get; set; }
        bool MessageCallbackFlag { get; set; }
        bool MinorStatusFlag { get; set; }
        int MultiVolumeControl { get; set; }
        bool NoDirectoryEntriesFlag { get; set; }
        bool NoDirectoryNamesFlag { get; set; }
        bool OldAsLatestFlag { get; set; }
        bool PathForTempFlag { get; set; }
        bool QuietFlag { get; set; }
        bool RecurseFlag { get; set; }
        bool RenameCallbackFlag { get; set; }
        string StoreSuffixes { get; set; }
        string TempPath { get; set; }
        string ZIPFile { get; set; }
        string ZIPString { get; set; }
        int ZipSubOptions { get; set; }
        object MemoryBlock { get; set; }
        int WaitSeconds { get; set; }
        bool AllQuiet { get; set; }
        bool UseEncodedBinary { get; set; }
    }

    /// <summary>
    /// The control's event interface; the wrapper's event multicaster implements it and is
    /// connected to the control through AxHost.ConnectionPointCookie.
    /// </summary>
    public interface _dzactxEvents
    {
        void ZipMajorStatus(ref string itemName, ref int percent, ref int cancel);
        void ZipMinorStatus(ref string itemName, ref int percent, ref int cancel);
        void ZipMessageCallback(ref int msgID, ref int mbType, ref int p1, ref int p2, ref string sz1, ref string sz2, ref int rc);
        void ZipRenameCallback(ref string itemName, ref int iDate, ref int iTime, ref int lAttrib, ref string origItemName, ref int rc);
        void ZipMemToMemCallback(ref int lAction, ref string lpMemBuf, ref int pdwSize, ref int dwTotalReadL, ref int dwTotalReadH, ref int dwTotalWrittenL, ref int dwTotalWrittenH, ref int plRet);
    }
}
