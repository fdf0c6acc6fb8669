// Stand-in for the DynaZip ActiveX control (DZACTXLib dzactxctrl): a working replacement that zips with
// System.IO.Compression, because the ActiveX control cannot be had (nor hosted) here. AxDZACTXLib.AxHost
// creates it by its CLSID.
namespace DZACTXLib
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.IO.Compression;
    using System.Runtime.InteropServices;
    using System.Text.RegularExpressions;
    using System.Windows.Forms;

    /// <summary>
    /// The control. Setting ActionDZ runs the action; 4 adds the files named by ItemList to ZIPFile.
    /// Other properties hold their values. ErrorCode is 0 after a successful action.
    /// </summary>
    [Guid("0e9d0e4f-7ab8-11d1-9400-00a0248f2ef0")]
    public class dzactxctrlClass : Idzactxctrl
    {
        public const short ActionAdd = 4;

        // Error codes set by an action (the Info-ZIP numbering).
        private const short ErrAbort = 9;
        private const short ErrRead = 11;
        private const short ErrNothing = 12;
        private const short ErrCreate = 15;
        private const short ErrParams = 16;

        private readonly List<_dzactxEvents> sinks = new List<_dzactxEvents>();
        private short actionDZ;

        public dzactxctrlClass()
        {
            Enabled = true;
            Valid = true;
            CompressionFactor = 5;
        }

        public void About()
        {
            MessageBox.Show("Zip control (stand-in built on System.IO.Compression).", "About");
        }

        /// <summary>
        /// Of these properties, the add action reads only ZIPFile, ItemList, CompressionFactor,
        /// NoDirectoryNamesFlag and MajorStatusFlag. Flags such as EncryptFlag, RecurseFlag and
        /// DeleteOriginalFlag are stored but change nothing in this stub, whereas the real control
        /// acts on them.
        /// </summary>
        public bool AutoSize { get; set; }
        public bool Enabled { get; set; }
        public bool Valid { get; set; }
        /// <summary>
        /// Always 0 in this stub, because no window is created; the real ActiveX control reports
        /// its window handle here.
        /// </summary>
        public int Window { get { return 0; } }
        public bool AddCommentFlag { get; set; }
        public bool AfterDateFlag { get; set; }
        public bool BackgroundProcessFlag { get; set; }
        public string Comment { get; set; }
        public short CompressionFactor { get; set; }
        public bool ConvertLFtoCRLFFlag { get; set; }
        public string Date { get; set; }
        public bool DeleteOriginalFlag { get; set; }
        public bool DiagnosticFlag { get; set; }
        public bool DontCompressTheseSuffixesFlag { get; set; }
        public bool DosifyFlag { get; set; }
        public string EncryptCode { get; set; }
        public bool EncryptFlag { get; set; }
        public short ErrorCode { get; set; }
        public string ExcludeFollowing { get; set; }
        public bool ExcludeFollowingFlag { get; set; }
        public string ExtProgTitle { get; set; }
        public bool FixFlag { get; set; }
        public bool FixHarderFlag { get; set; }
        public bool GrowExistingFlag { get; set; }
        public string IncludeFollowing { get; set; }
        public bool IncludeOnlyFollowingFlag { get; set; }
        public bool IncludeSysandHiddenFlag { get; set; }
        public bool IncludeVolumeFlag { get; set; }
        public string ItemList { get; set; }
        public bool MajorStatusFlag { get; set; }
        public int MemoryBlockSize { get; set; }
        public bool MessageCallbackFlag { get; set; }
        public bool MinorStatusFlag { get; set; }
        public int MultiVolumeControl { get; set; }
        public bool NoDirectoryEntriesFlag { get; set; }
        public bool NoDirectoryNamesFlag { get; set; }
        public bool OldAsLatestFlag { get; set; }
        public bool PathForTempFlag { get; set; }
        public bool QuietFlag { get; set; }
        public bool RecurseFlag { get; set; }
        public bool RenameCallbackFlag { get; set; }
        public string StoreSuffixes { get; set; }
        public string TempPath { get; set; }
        public string ZIPFile { get; set; }
        public string ZIPString { get; set; }
        public int ZipSubOptions { get; set; }
        public object MemoryBlock { get; set; }
        public int WaitSeconds { get; set; }
        public bool AllQuiet { get; set; }
        public bool UseEncodedBinary { get; set; }

        /// <summary>
        /// Setting an action runs it at once and sets ErrorCode.
        /// </summary>
        public short ActionDZ
        {
            get { return actionDZ; }
            set
            {
                actionDZ = value;
                // Only action 4 does anything in this stub. Any other value is stored without
                // running an action or changing ErrorCode, unlike the real control, which carries
                // out its other actions.
                if (value == ActionAdd)
                {
                    ErrorCode = AddItems();
                }
            }
        }

        internal void Advise(_dzactxEvents sink)
        {
            sinks.Add(sink);
        }

        internal void Unadvise(_dzactxEvents sink)
        {
            sinks.Remove(sink);
        }

        private short AddItems()
        {
            if (string.IsNullOrEmpty(ZIPFile) || string.IsNullOrEmpty(ItemList))
            {
                return ErrParams;
            }

            // Entry name -> file; the first file of a name wins.
            Dictionary<string, string> files = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            List<string> order = new List<string>();
            try
            {
                foreach (string item in SplitItems(ItemList))
                {
                    foreach (string file in MatchFiles(LocalPath(item)))
                    {
                        string name = EntryName(file);
                        if (!files.ContainsKey(name))
                        {
                            files.Add(name, file);
                            order.Add(name);
                        }
                    }
                }
            }
            catch (IOException)
            {
                return ErrRead;
            }
            catch (UnauthorizedAccessException)
            {
                return ErrRead;
            }
            if (order.Count == 0)
            {
                return ErrNothing;
            }

            string zipPath = Path.GetFullPath(LocalPath(ZIPFile));
            ZipArchive archive;
            try
            {
                string folder = Path.GetDirectoryName(zipPath);
                if (!string.IsNullOrEmpty(folder) && !Directory.Exists(folder))
                {
                    Directory.CreateDirectory(folder);
                }
                archive = ZipFile.Open(zipPath, File.Exists(zipPath) ? ZipArchiveMode.Update : ZipArchiveMode.Create);
            }
            catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException || ex is InvalidDataException)
            {
                return ErrCreate;
            }

            using (archive)
            {
                for (int i = 0; i < order.Count; i++)
                {
                    string name = order[i];
                    if (archive.Mode == ZipArchiveMode.Update)
                    {
                        foreach (ZipArchiveEntry old in new List<ZipArchiveEntry>(archive.Entries))
                        {
                            if (string.Equals(old.FullName, name, StringComparison.OrdinalIgnoreCase))
                            {
                                old.Delete();
                            }
                        }
                    }
                    try
                    {
                        archive.CreateEntryFromFile(files[name], name, Level());
                    }
                    catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException)
                    {
                        return ErrRead;
                    }
                    // Only the major status event is raised in this stub. The minor status,
                    // message, rename and memory callbacks are never fired, even when their flags
                    // are set, unlike the real control.
                    if (MajorStatusFlag && RaiseMajorStatus(name, (i + 1) * 100 / order.Count))
                    {
                        return ErrAbort;
                    }
                }
            }
            return 0;
        }

        /// <summary>
        /// Tells the sinks how far the action is; true when one of them asks to cancel.
        /// </summary>
        private bool RaiseMajorStatus(string itemName, int percent)
        {
            int cancel = 0;
            foreach (_dzactxEvents sink in sinks.ToArray())
            {
                sink.ZipMajorStatus(ref itemName, ref percent, ref cancel);
            }
            return cancel != 0;
        }

        private CompressionLevel Level()
        {
            if (CompressionFactor <= 0)
            {
                return CompressionLevel.NoCompression;
            }
            return CompressionFactor <= 3 ? CompressionLevel.Fastest : CompressionLevel.Optimal;
        }

        /// <summary>
        /// The items of a list: separated by blanks, a quoted item may hold blanks.
        /// </summary>
        private static List<string> SplitItems(string list)
        {
            List<string> items = new List<string>();
            int i = 0;
            while (i < list.Length)
            {
                if (char.IsWhiteSpace(list[i]))
                {
                    i++;
                    continue;
                }
                int end;
                if (list[i] == '"')
                {
                    end = list.IndexOf('"', i + 1);
                    if (end < 0)
                    {
                        end = list.Length;
                    }
                    items.Add(list.Substring(i + 1, end - i - 1));
                    i = end + 1;
                }
                else
                {
                    end = i;
                    while (end < list.Length && !char.IsWhiteSpace(list[end]))
                    {
                        end++;
                    }
                    items.Add(list.Substring(i, end - i));
                    i = end;
                }
            }
            return items;
        }

        /// <summary>
        /// A Windows path made usable here: backslashes become this system's separator.
        /// </summary>
        private static string LocalPath(string path)
        {
            return Path.DirectorySeparatorChar == '\\' ? path : path.Replace('\\', Path.DirectorySeparatorChar);
        }

        /// <summary>
        /// The files an item names; * and ? in the file name match as on Windows, ignoring case.
        /// </summary>
        private IEnumerable<string> MatchFiles(string item)
        {
            string pattern = Path.GetFileName(item);
            if (pattern.IndexOfAny(new char[] { '*', '?' }) < 0)
            {
                return File.Exists(item) ? new string[] { item } : new string[0];
            }
            string folder = Path.GetDirectoryName(item);
            if (string.IsNullOrEmpty(folder))
            {
                folder = ".";
            }
            Regex match = new Regex("^" + Regex.Escape(pattern).Replace(@"\*", ".*").Replace(@"\?", ".") + "$", RegexOptions.IgnoreCase);
            List<string> found = new List<string>();
            foreach (string file in Directory.GetFiles(folder))
            {
                string name = Path.GetFileName(file);
                if (match.IsMatch(name))
                {
                    found.Add(file);
                }
            }
            found.Sort(StringComparer.OrdinalIgnoreCase);
            return found;
        }

        /// <summary>
        /// The name a file gets in the zip: the bare file name with NoDirectoryNamesFlag, else its
        /// full path without the root.
        /// </summary>
        private string EntryName(string file)
        {
            if (NoDirectoryNamesFlag)
            {
                return Path.GetFileName(file);
            }
            string full = Path.GetFullPath(file);
            return full.Substring(Path.GetPathRoot(full).Length).Replace('\\', '/');
        }
    }
}
