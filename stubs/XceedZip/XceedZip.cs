// Stand-in for the Xceed Zip library's XceedZip component (XceedZipLib): Zip and Unzip through
// System.IO.Compression. License refuses every key; the component works all the same.
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Linq;

namespace XceedZipLib
{
    public enum xcdError { xerSuccess, xerNothingToDo, xerFilesSkipped, xerZipFileNotFound, xerNotAZipFile, xerWriteError }
    public enum xcdCompressionLevel { xclHigh }
    public enum xcdDiskSpanning { xdsRemovableDrivesOnly }
    public enum xcdValueType { xvtError }
    [Flags] public enum xcdFileAttributes { }

    public delegate void ReplacingFileHandler(string sFilename, string sComment, int lSize, xcdFileAttributes xAttributes, DateTime dtLastModified, DateTime dtLastAccessed, DateTime dtCreated, string sOrigFilename, int lOrigSize, xcdFileAttributes xOrigAttributes, DateTime dtOrigLastModified, DateTime dtOrigLastAccessed, DateTime dtOrigCreated, ref bool bReplaceFile);

    public class XceedZip
    {
        static readonly string[] errors = { "Success.", "There are no files to process.", "One or more files were skipped.", "The zip file was not found.", "The file is not a valid zip file.", "A file could not be written." };
        static readonly char[] seps = { '\\', '/' };

        public event ReplacingFileHandler ReplacingFile;

        public xcdCompressionLevel CompressionLevel { get; set; }
        public string FilesToProcess { get; set; } = "";
        public bool PreservePaths { get; set; } = true;
        public bool ProcessSubfolders { get; set; }
        public xcdDiskSpanning SpanMultipleDisks { get; set; }
        public string UnzipToFolder { get; set; } = "";
        public bool UseTempFile { get; set; }
        public string ZipFilename { get; set; } = "";
        public bool ZipOpenedFiles { get; set; }

        public bool License(string sLicense) => false;

        /// <summary>
        /// xType is ignored here, and lValue only indexes six fixed messages, whereas Xceed Zip's
        /// GetErrorDescription describes the value according to the type passed with it.
        /// </summary>
        public string GetErrorDescription(xcdValueType xType, int lValue) => lValue >= 0 && lValue < errors.Length ? errors[lValue] : "Unknown error " + lValue + ".";

        string[] Names() => (FilesToProcess ?? "").Split(new[] { '\r', '\n' }, StringSplitOptions.RemoveEmptyEntries).Select(n => n.Trim()).ToArray();

        public xcdError Zip()
        {
            var src = new List<(string name, FileStream s)>();
            // Each name is opened as a literal path, so a wildcard, which Xceed Zip expands in
            // FilesToProcess, fails to open here and that name is skipped.
            foreach (var f in Names())
                try { src.Add((f, new FileStream(f, FileMode.Open, FileAccess.Read, ZipOpenedFiles ? FileShare.ReadWrite : FileShare.Read))); } catch (Exception) { }
            if (src.Count == 0) return xcdError.xerNothingToDo;
            try
            {
                using (var z = new ZipArchive(new FileStream(ZipFilename, FileMode.OpenOrCreate), ZipArchiveMode.Update))
                    foreach (var (f, s) in src)
                    {
                        var name = PreservePaths ? f.Substring(f.Length > 1 && f[1] == ':' ? 2 : 0).Replace('\\', '/').TrimStart('/') : f.Substring(f.LastIndexOfAny(seps) + 1);
                        z.GetEntry(name)?.Delete();
                        // CompressionLevel, ProcessSubfolders, UseTempFile and SpanMultipleDisks
                        // are never read in this stub, which always compresses at Optimal, while
                        // Xceed Zip applies these settings.
                        var e = z.CreateEntry(name, System.IO.Compression.CompressionLevel.Optimal);
                        var t = File.GetLastWriteTime(f);
                        if (t.Year >= 1980) e.LastWriteTime = t;
                        using (var d = e.Open()) s.CopyTo(d);
                    }
            }
            catch (InvalidDataException) { return xcdError.xerNotAZipFile; }
            catch (Exception) { return xcdError.xerWriteError; }
            finally { foreach (var (_, s) in src) s.Dispose(); }
            return src.Count < Names().Length ? xcdError.xerFilesSkipped : xcdError.xerSuccess;
        }

        public xcdError Unzip()
        {
            var want = Names();
            ZipArchive z;
            try { z = new ZipArchive(new FileStream(ZipFilename, FileMode.Open, FileAccess.Read, FileShare.Read)); }
            catch (InvalidDataException) { return xcdError.xerNotAZipFile; }
            catch (Exception) { return xcdError.xerZipFileNotFound; }
            int done = 0, skipped = 0;
            using (z)
                foreach (var e in z.Entries.Where(e => e.Name != "" && want.Any(n => n.Equals(e.FullName, StringComparison.OrdinalIgnoreCase) || n.Equals(e.Name, StringComparison.OrdinalIgnoreCase))))
                {
                    var name = PreservePaths ? e.FullName : e.Name;
                    var dest = UnzipToFolder == "" ? name : UnzipToFolder.TrimEnd(seps) + (UnzipToFolder.Contains('\\') ? "\\" : "/") + name;
                    long size = -1;
                    try { using (var s = new FileStream(dest, FileMode.Open, FileAccess.Read, FileShare.ReadWrite | FileShare.Delete)) size = s.Length; } catch (Exception) { }
                    if (size >= 0)
                    {
                        bool replace = false;
                        var t = e.LastWriteTime.LocalDateTime;
                        ReplacingFile?.Invoke(e.FullName, "", (int)e.Length, 0, t, t, t, dest, (int)size, 0, File.GetLastWriteTime(dest), File.GetLastAccessTime(dest), File.GetCreationTime(dest), ref replace);
                        if (!replace) { skipped++; continue; }
                    }
                    try
                    {
                        if (name != e.Name) Directory.CreateDirectory(Path.GetDirectoryName(dest));
                        using (var o = new FileStream(dest, size >= 0 ? FileMode.Truncate : FileMode.Create, FileAccess.Write)) using (var i = e.Open()) i.CopyTo(o);
                        done++;
                    }
                    catch (Exception) { return xcdError.xerWriteError; }
                }
            return skipped > 0 ? xcdError.xerFilesSkipped : done == 0 ? xcdError.xerNothingToDo : xcdError.xerSuccess;
        }
    }
}
