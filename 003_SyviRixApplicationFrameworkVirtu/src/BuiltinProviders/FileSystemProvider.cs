/*
 * Maps virtual paths onto a folder on the local disk and carries out every provider operation with
 * System.IO calls. LoadConfiguration must run first, because it reads the rootPath parameter into
 * m_RootPath and every other member depends on that field. Each operation converts its virtual
 * path with VirtualPathToPhysicalPath, which turns '/' into the system's separator, joins the result onto the root
 * and rejects any path whose full form lies outside the root. List converts in the other direction
 * with PhysicalPathToVirtual.
 */
using System;
using System.IO;
using System.Collections.Generic;

namespace SyviRix.ApplicationFramework.VirtualStorage.BuiltinProviders
{
    /// <summary>
    /// An implementation of the virtual storage provider interface that will map the
    /// virtual paths to the actual file system paths.
    /// 
    /// This provider supports all operations including list, delete, read, write and create directory.
    /// </summary>
    [CLSCompliant(true)]
    public class FileSystemProvider : VirtualStorageProvider
    {
        /// <summary>
        /// The key looked up in the configuration parameters. The lookup ignores case, so
        /// "RootPath" also works.
        /// </summary>
        private const string ROOT_PATH_PARAMETER_NAME = "rootPath";
        /// <summary>
        /// Set only by LoadConfiguration and null until then; all the path helpers depend on it.
        /// </summary>
        private string m_RootPath;

        #region VirtualStorageProvider overrides

        /// <summary>
        /// The configuration string only supports a single property <i>rootPath</i>. This parameter
        /// is required and specifies the root folder in the file system to which
        /// virtual paths will be translated to.
        /// </summary>
        /// <param name="parameters">A configuration parameters of the provider.</param>
        public override void LoadConfiguration(ConfigurationParameters parameters)
        {
            // TryGetValue writes directly into m_RootPath, so when the key is missing the field is
            // set to null before the exception is thrown.
            if (!parameters.TryGetValue(ROOT_PATH_PARAMETER_NAME, out m_RootPath))
            {
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.PATH_NOT_SPECIFIED, ROOT_PATH_PARAMETER_NAME);
            }

            // The root must already exist when the connection is built. It is never created here,
            // unlike the subfolders that OpenWrite creates.
            if (!Directory.Exists(m_RootPath))
            {
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.FOLDER_NOT_EXISTS, ROOT_PATH_PARAMETER_NAME);
            }
        }

        /// <summary>
        /// This method maps the root path of the provider to the underlying physical storage 
        /// </summary>
        public override string PathName
        {
            // Returns the configured root exactly as it was written, without normalising
            // separators.
            get { return m_RootPath; }
        }

        /// <summary>
        /// True if the virtual storage channel is capable and able to delete from the underlying provider,
        /// false otherwise. 
        /// </summary>
        public override bool CanDelete
        {
            get { return true; }
        }

        /// <summary>
        /// True if the virtual storage channel is capable and able to read from the underlying provider,
        /// false otherwise. 
        /// </summary>
        public override bool CanRead
        {
            get { return true; }
        }

        /// <summary>
        /// True if the virtual storage channel is capable and able to write to the underlying provider,
        /// false otherwise. 
        /// </summary>
        public override bool CanWrite
        {
            get { return true; }
        }

        /// <summary>
        /// True if the virtual storage channel is capable and able to list objects
        /// in the underlying provider, false otherwise.
        /// </summary>
        public override bool CanList
        {
            get { return true; }
        }

        /// <summary>
        /// True if the virtual storage channel is capable and able to create directories
        /// in the underlying provider, false otherwise.
        /// </summary>
        public override bool CanCreateDirectory
        {
            get { return true; }
        }

        /// <summary>
        /// Delete the entry in the exiting root path i.e. file or folder. Folders are deleted only when empty. 
        /// </summary>
        /// <param name="virtualPath"></param>
        public override void Delete(string virtualPath)
        {
            // The conversion throws ArgumentException before any disk access if the path leads
            // outside the root.
            string physicalPath = VirtualPathToPhysicalPath(virtualPath);

            try
            {
                // Directories are tried first. The false argument makes Directory.Delete refuse a
                // folder that still has entries, and that refusal surfaces as an IOException.
                if (Directory.Exists(physicalPath))
                {
                    Directory.Delete(physicalPath, false);
                }
                else
                {
                    // A path that is neither a directory nor a file is ignored, so deleting a
                    // missing entry succeeds silently.
                    if (File.Exists(physicalPath))
                    {
                        File.Delete(physicalPath);
                    }
                }
            }
            catch (Exception ex)
            {
                //handle IOException
                throw;
            }
        }

        /// <summary>
        /// Open a stream to a file for reading. An exception is thrown if the file did not exist.
        /// </summary>
        /// <param name="virtualPath"></param>
        /// <returns></returns>
        public override Stream OpenRead(string virtualPath)
        {
            string physicalPath = VirtualPathToPhysicalPath(virtualPath);

            // Checked first so that a missing file gives an ArgumentException naming virtualPath
            // instead of a FileNotFoundException from File.Open.
            if (!File.Exists(physicalPath))
            {
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.FILE_NOT_EXISTS,
                    "virtualPath");
            }

            try
            {
                // Returns a read-only stream that the caller owns and disposes.
                return File.Open(physicalPath, FileMode.Open, FileAccess.Read);
            }
            catch (Exception ex)
            {
                //Handle IOException
                throw;
            }
        }

        /// <summary>
        /// Create a stream to a file for writing to. An existing file is overwritten unless append is true.
        /// If the parent folder for this file does not exists, it is createad.
        /// </summary>
        /// <param name="virtualPath"></param>
        /// <param name="append"></param>
        /// <returns></returns>
        public override Stream OpenWrite(string virtualPath, bool append)
        {
            string physicalPath = VirtualPathToPhysicalPath(virtualPath);
            // With root "C:\data\", the path "/a/b/c.txt" becomes the physical path
            // "C:\data\.\a\b\c.txt" with parent folder "C:\data\.\a\b". That parent is already
            // inside the root because the full path was checked.
            string parentFolder = Path.GetDirectoryName(physicalPath);

            //Does the parent folder exists?
            try
            {
                // Directory.CreateDirectory creates every missing level, so writing "/a/b/c.txt"
                // into an empty root creates both a and b.
                if (!Directory.Exists(parentFolder))
                {
                    //A derrived class can log this information, enhancing diagnosing.
                    Directory.CreateDirectory(parentFolder);
                }
            }
            catch (Exception ex)
            {
                //Handle IOException
                throw;
            }

            // Create truncates an existing file to zero length or makes a new one. Append creates
            // the file if it is missing and places writes at its end.
            FileMode fileMode = append ? FileMode.Append : FileMode.Create;

            try
            {
                return File.Open(physicalPath, fileMode, FileAccess.Write);
            }
            catch (Exception ex)
            {
                //Handle IOException
                throw;
            }
        }

        /// <summary>
        /// List the contents of a virtual folder.
        /// </summary>
        /// <param name="virtualFolderPath"></param>
        public override VirtualObjectInfo[] List(string virtualFolderPath)
        {
            // Directories are added before files, and each group keeps the order the file system
            // returns.
            List<VirtualObjectInfo> retVal = new List<VirtualObjectInfo>();
            string physicalPath = VirtualPathToPhysicalPath(virtualFolderPath);

            #region Add Directories

            // A missing folder makes GetDirectories throw DirectoryNotFoundException, since there
            // is no existence check first.
            string[] directories = Directory.GetDirectories(physicalPath);

            foreach (string directory in directories)
            {
                // The directory's full physical path is converted back, not the virtual folder
                // argument. Entry paths therefore always come out relative to the root and end
                // with '/'.
                string virtualPath = PhysicalPathToVirtual(directory, true /*isFolder*/);
                DirectoryInfo directoryInfo = new DirectoryInfo(directory);
                // Directories are reported with size 0.
                VirtualObjectInfo virtualObjectInfo = new VirtualObjectInfo(directoryInfo.Name, 0,
                    directoryInfo.CreationTime, directoryInfo.LastWriteTime, ObjectType.Directory);
                // VirtualPath is set here so that it does not fall back to "/"+Name, which would
                // lose the parent folders.
                virtualObjectInfo.VirtualPath = virtualPath;

                retVal.Add(virtualObjectInfo);
            }

            #endregion Add Directories

            #region Add Files

            string[] files = Directory.GetFiles(physicalPath);

            foreach (string file in files)
            {
                // Files get no trailing '/', which lets a caller tell a file path from a folder
                // path.
                string virtualPath = PhysicalPathToVirtual(file, false /*isFolder*/);
                FileInfo fileInfo = new FileInfo(file);
                VirtualObjectInfo virtualObjectInfo = new VirtualObjectInfo(fileInfo.Name, fileInfo.Length,
                    fileInfo.CreationTime, fileInfo.LastWriteTime, ObjectType.File);
                virtualObjectInfo.VirtualPath = virtualPath;

                retVal.Add(virtualObjectInfo);
            }

            #endregion Add Files

            return retVal.ToArray();
        }

        /// <summary>
        /// When implemented in the derrived class, this method creates a new directory in the
        /// file system.
        /// </summary>
        /// <param name="virtualFolderPath">The virtual parent folder path.</param>
        /// <param name="newDirectoryName">The new directory name.</param>
        public override void CreateDirectory(string virtualFolderPath, string newDirectoryName)
        {
            // The parent is checked against the root here. The joined new path is checked again
            // below, because a name containing "..\" could lead outside the root even when the
            // parent is inside it.
            string physicalPath = VirtualPathToPhysicalPath(virtualFolderPath);

            try
            {
                // A missing parent folder is skipped without an error, and nothing is created.
                if (Directory.Exists(physicalPath))
                {
                    // This is plain concatenation, so the new folder lands inside the parent only
                    // when the virtual folder path ended with '/'. For example, "/docs/" becomes
                    // "C:\data\.\docs\", and adding "new" gives "C:\data\.\docs\new".
                    string newDirectoryPath = physicalPath + newDirectoryName;
                    EnsureUnderRootPath(newDirectoryPath);
                    Directory.CreateDirectory(newDirectoryPath);
                }
            }
            catch (Exception ex)
            {
                //Handle IOException
                throw;
            }
        }

        /// <summary>
        /// Get the size of a file in the file system.
        /// </summary>
        /// <param name="virtualPath">The virtual path to the specified file.</param>
        /// <returns>The size of the file. An exception is thrown if the file does not exist.</returns>
        public override long GetFileSize(string virtualPath)
        {
            string physicalPath = VirtualPathToPhysicalPath(virtualPath);
            long size;

            // A missing file throws ArgumentException here instead of returning a size; the
            // connection's progress code catches that and uses 0.
            if (File.Exists(physicalPath))
            {
                try
                {
                    FileInfo fileInfo = new FileInfo(physicalPath);
                    size = fileInfo.Length;
                }
                catch (Exception ex)
                {
                    //Handle IOException
                    throw;
                }
            }
            else
            {
                throw new System.ArgumentException("virtualPath does not exist on the file system.");
            }

            return size;
        }

        #endregion VirtualStorageProvider overrides

        /// <summary>
        /// Converts a physical path under the root back into virtual form. With root "C:\data\",
        /// the folder "C:\data\My Docs" gives the relative URI "My%20Docs", and the result is "/My
        /// Docs/".
        /// </summary>
        private string PhysicalPathToVirtual(string path, bool isFolder)
        {
            Uri uri = new Uri(path);
            Uri relativeUri = new Uri(m_RootPath.TrimEnd(Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar);
            // MakeRelativeUri returns forward slashes and escapes characters such as spaces (%20)
            // and percent signs (%25); the next line unescapes them.
            string relativePath = relativeUri.MakeRelativeUri(uri).ToString();

            return @"/" + Uri.UnescapeDataString(relativePath.Replace(@"\", @"/")) +
                (isFolder ? @"/" : string.Empty);
        }

        /// <summary>
        /// For example, root "C:\data" and "/folder1/file.txt" give ".\folder1\file.txt" and then
        /// "C:\data\.\folder1\file.txt". The check below removes the "." before comparing.
        /// </summary>
        private string VirtualPathToPhysicalPath(string virtualPath)
        {
            string physicalRelativePath = VirtualPathToPhysicalRelativePath(virtualPath);
            string physicalPath = Path.Combine(m_RootPath, physicalRelativePath);
            EnsureUnderRootPath(physicalPath);
            return physicalPath;
        }

        /// <summary>
        /// GetFullPath makes both paths absolute and resolves "." and ".." segments, and each path
        /// then ends with exactly one separator before a prefix comparison that ignores case. The
        /// trailing separator matters: "C:\data2\x\" does not start with "C:\data\", although
        /// "C:\data2\x" would start with "C:\data". The root itself, as "C:\data\", passes.
        /// </summary>
        private void EnsureUnderRootPath(string physicalPath)
        {
            char[] separators = new char[] { Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar };
            string rootFullPath = Path.GetFullPath(m_RootPath).TrimEnd(separators) + Path.DirectorySeparatorChar;
            string fullPath = Path.GetFullPath(physicalPath).TrimEnd(separators) + Path.DirectorySeparatorChar;

            if (!fullPath.StartsWith(rootFullPath, StringComparison.OrdinalIgnoreCase))
            {
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.INVALID_VPATH,
                    "virtualPath");
            }
        }

        /// <summary>
        /// Only '/' is translated. The leading "." keeps the result relative, so Path.Combine
        /// appends it to the root instead of treating a rooted "\..." path as a replacement for the
        /// root.
        /// </summary>
        private static string VirtualPathToPhysicalRelativePath(string virtualPath)
        {
            string relativePath = "." + virtualPath.Replace('/', Path.DirectorySeparatorChar);
            return relativePath;
        }
    }
}
