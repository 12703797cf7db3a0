/*
 * The entry point for client code: it builds a provider from a configuration string and offers
 * file operations on checked virtual paths. The constructor parses the string, picks the provider
 * named by the provider key and passes it every parameter through LoadConfiguration. Each public
 * operation runs ValidateVirtualPath first and then calls the provider. Reads and most writes move
 * data through Copy in 1024-byte chunks, which raises ProgressUpdate and, when
 * ShowProgressFormDuringTransfers is on, updates a progress window that opens before the transfer
 * and closes in a finally block. Dispose closes that window and disposes the provider.
 */
using System;
using System.IO;
using System.Collections.Generic;
using SyviRix.ApplicationFramework.VirtualStorage.Utility;
using SyviRix.ApplicationFramework.VirtualStorage.BuiltinProviders;

namespace SyviRix.ApplicationFramework.VirtualStorage
{
    /// <summary>
    /// This class manages the communication between the client application and the underlying
    /// provider. It supports a standard set of operations as well as allow  customization
    /// for adding operation(s) or utilising other provider specific capabilities.
    /// The class inherits from <see cref="IDisposble"/> and can be used
    /// in a <i>using</i> block.
    /// </summary>
    [CLSCompliant(true)]
    public class VirtualStorageConnection : IDisposable
    {
        /// <summary>
        /// The chunk size used by Copy, which sets how often progress is reported: one update per
        /// read of up to 1024 bytes.
        /// </summary>
        private const int BUFFER_MAX_LEN = 1024;
        /// <summary>
        /// The configuration key that names the provider. The built-in names below are compared
        /// after upper-casing.
        /// </summary>
        private const string PROVIDER_PARAMETER_NAME = "provider";
        private const string FILE_PROVIDER_TYPE = "FILE";
        private const string HTTP_PROVIDER_TYPE = "HTTP";
        private const string FTP_PROVIDER_TYPE = "FTP";

        /// <summary>
        /// Folder paths passed to List must end with this, and every checked path must start with
        /// VPATH_REQUIRED_START.
        /// </summary>
        private const string VPATH_REQUIRED_END_FOLDER = @"/";
        private const string VPATH_REQUIRED_START = @"/";
        
        private const string VPATH_MALICIUOS_STRING = @"/.";
        /// <summary>
        /// The parameter name reported in ArgumentExceptions from path validation.
        /// </summary>
        internal const string VPATH_PARAMETER_NAME = "virtualPath";
        /// <summary>
        /// Characters refused anywhere in a virtual path. Virtual paths use only '/' as a
        /// separator, so a backslash is refused along with the colon and the characters that
        /// Windows file names cannot contain.
        /// </summary>
        private static readonly char[] INVALID_CHARS = new char[] 
        {'\\',':', '*', '?', '<', '>', '|' };

        #region Members

        /// <summary>
        /// Created once in the constructor, used for the whole life of the connection and disposed
        /// by Dispose.
        /// </summary>
        private VirtualStorageProvider m_Provider;
        /// <summary>
        /// Off unless the caller sets ShowProgressFormDuringTransfers, and every progress-form
        /// helper checks it.
        /// </summary>
        private bool m_ShowUI;
        /// <summary>
        /// Replaced each time a transfer opens a new form.
        /// </summary>
        private FileTransferProgressForm m_ProgressForm;
        /// <summary>
        /// The title set by the caller. When it is empty, the form keeps its designer title.
        /// </summary>
        private string m_ProgressFormTitle;
        /// <summary>
        /// Set by Dispose(bool) so that the public Dispose does its cleanup only once.
        /// </summary>
        private bool m_disposed;

        #endregion Members

        #region Constructors



        /// <summary>
        /// This constructor creates a new instance of the connection.
        /// The parameter string is a string of special format. Valid parameters that can be passed in the
        /// connection string are separated with a semicolon (';'). Parameters must have the following format :
        /// <paramref name="parameter-name"/> =
        /// <paramref name="parameter-value"/>.
        /// Some parameters values correspond only to certain system provicers and are noted thoroughly in the 
        /// documentation of those providers.
        /// vsConnectionString := property (';'property)*
        /// property := key '=' value*
        /// key  :=  'provider' | implementation-specific key name
        /// value := string
        /// Valid keys parameter names are :
        /// <paramref name="provider"/> = implementation specific string. Follows the implementation convention. 
        ///           The following 3 implementation are built in the product.
        ///           They are specified by the following keywords : 
        ///             FILE, HTTP, FTP. If none of the above keywords are specified, 
        ///             the assumption is that a fully qualified assembly name is passed 
        ///             which implements the <see cref="VirtualStorageProvider"/> class.
        /// </summary>
        /// <param name="configurationString">A configuration parameters string.</param>
        public VirtualStorageConnection(string configurationString)
        {
            // Parameter names are matched regardless of case, so "Provider=file" also works.
            ConfigurationParameters configurationParameters = ConfigurationStringUtility.Parse(configurationString);
            string providerDefinition;

            //Which provider is requested?
            if (!configurationParameters.TryGetValue(PROVIDER_PARAMETER_NAME, out providerDefinition))
            {
                // Construction fails here when there is no provider key, because there is nothing
                // to create.
                throw new ArgumentException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.PARAMETER_NOT_SPECIFIED,
                    PROVIDER_PARAMETER_NAME);
            }

            // Upper-casing makes "file", "File" and "FILE" all choose the same built-in provider.
            switch (providerDefinition.ToUpper())
            {
                case FILE_PROVIDER_TYPE:
                    {
                        m_Provider = new FileSystemProvider();
                        break;
                    }
                case HTTP_PROVIDER_TYPE:
                    {
                        m_Provider = new HttpProvider();
                        break;
                    }
                case FTP_PROVIDER_TYPE:
                    {
                        m_Provider = new FtpProvider();
                        break;
                    }
                default:
                    {
                        //If this is an arbitrary assebmly name, 
                        Type providerClassType = Type.GetType(providerDefinition);
                        
                        // Any other value is treated as a type name for Type.GetType, which needs
                        // an assembly-qualified name for types in other assemblies. The type needs
                        // a public parameterless constructor for Activator.CreateInstance, and the
                        // cast throws InvalidCastException if the type does not derive from
                        // VirtualStorageProvider.
                        m_Provider = (VirtualStorageProvider)Activator.CreateInstance(providerClassType);
                        break;
                    }
            }

            // The provider receives the whole parameter set, including the provider key itself,
            // and may throw here; FileSystemProvider does so when rootPath is missing or does not
            // exist.
            m_Provider.LoadConfiguration(configurationParameters);
        }

        #endregion Constructors

        #region Properties

        private VirtualStorageProvider Provider
        {
            get { return m_Provider; }
        }

        /// <summary>
        /// Get the provider specific path name. Depending on the provider
        /// implementation, this could be the local root path when using the file system provider, 
        /// or the root HTTP url specified in the configuration string if using the HTTP provider.
        /// </summary>
        public string PathName
        {
            // Passes on the provider's value; the base provider returns null.
            get { return m_Provider.PathName; }
        }

        /// <summary>
        /// Turn on or off (by default off) the progress form during the file transfer
        /// download/upload operations.
        /// By default this setting is off and the client code
        /// should provide his own visual feedback by handling the appropriate events.
        /// </summary>
        public bool ShowProgressFormDuringTransfers
        {
            get { return m_ShowUI; }
            set { m_ShowUI = value; }
        }

        /// <summary>
        /// Set or ready the title of the file transfer dialog form.
        /// </summary>
        public string ProgressFormTitle
        {
            get
            {
                // When no title was set, this returns the current caption of the form, or an empty
                // string if no form has ever been shown.
                if (String.IsNullOrEmpty(m_ProgressFormTitle))
                {
                    if (m_ProgressForm != null)
                    {
                        return m_ProgressForm.Text;
                    }

                    return String.Empty;
                }

                return m_ProgressFormTitle;
            }

            set { m_ProgressFormTitle = value; }
        }

        /// <summary>
        /// Get the ability of the underlying provider to write to the underlying
        /// provider storage channel.
        /// </summary>
        public bool CanWrite
        {
            // The Can... properties only report the provider's flags. No operation here checks
            // them first, so a refused operation appears as the provider's NotSupportedException.
            get { return Provider.CanWrite; }
        }

        /// <summary>
        /// Get the ability of the underlying provider to list objects in the underlying
        /// provider storage channel.
        /// </summary>
        public bool CanList
        {
            get { return Provider.CanList; }
        }

        /// <summary>
        /// Get the ability of the underlying provider to read from the underlying
        /// provider storage channel.
        /// </summary>
        public bool CanRead
        {
            get { return Provider.CanRead; }
        }

        /// <summary>
        /// Get the ability of the underlying provider to delete from the underlying
        /// provider storage channel.
        /// </summary>
        public bool CanDelete
        {
            get { return Provider.CanDelete; }
        }

        /// <summary>
        /// Get the ability of the underlying provider to create directories in the underlying
        /// provider storage channel.
        /// </summary>
        public bool CanCreateDirectory
        {
            get { return Provider.CanCreateDirectory; }
        }

        #endregion Properties

        #region Read/Write Methods

        /// <summary>
        /// This method will write the file at the specified virtual path to the os resource
        /// specified by the fileName parameter.
        /// </summary>
        /// <param name="fileName">Any valid OS level path.</param>
        /// <param name="virtualPath">A valid virtual path.</param>
        public void WriteToFile(string fileName, string virtualPath)
        {
            ValidateVirtualPath(virtualPath);

            // The local file is created or truncated before the provider is opened, so a failed
            // read leaves it empty or holding only part of the data.
            using (FileStream fileStream = File.Create(fileName))
            {
                try
                {
                    // The file is sized only when the progress window is on, so the bar can show a
                    // percentage; otherwise no extra call reaches the provider.
                    GetFileSizeAndShowProgressForm(virtualPath);
                    WriteVirtualPathToStream(virtualPath, fileStream);
                }
                finally
                {
                    CloseProgressForm();
                }
            }
        }

        /// <summary>
        /// This method returns the file at the specified virtual path
        /// as an array of bytes.
        /// </summary>
        /// <param name="virtualPath">A valid virtual path.</param>
        public byte[] ToByteArray(string virtualPath)
        {
            ValidateVirtualPath(virtualPath);

            // The whole file is held in memory before ToArray copies it into the returned array.
            MemoryStream destinationStream = new MemoryStream();

            try
            {
                GetFileSizeAndShowProgressForm(virtualPath);
                WriteVirtualPathToStream(virtualPath, destinationStream);
            }
            finally
            {
                CloseProgressForm();
            }

            return destinationStream.ToArray();
        }

        /// <summary>
        /// This method writes the file at the specified virtual path to the
        /// specified stream object.
        /// </summary>
        /// <param name="virtualPath">A valid virtual path.</param>
        /// <param name="stream">An initialized <see cref="System.IO.Stream"/>.</param>
        public void WriteToStream(string virtualPath, Stream stream)
        {
            // The caller's stream is written from its current position, flushed by Copy and left
            // open.
            ValidateVirtualPath(virtualPath);

            try
            {
                GetFileSizeAndShowProgressForm(virtualPath);
                WriteVirtualPathToStream(virtualPath, stream);
            }
            finally
            {
                CloseProgressForm();
            }
        }

        /// <summary>
        /// This method lists the content of the specified virtual folder.
        /// </summary>
        /// <param name="virtualFolderPath">A valid virtual path referring to a folder</param>
        /// <returns>An array of <see cref="VirtualObjectInfo"/> type.
        /// Each element represents an file system entry.</returns>
        public VirtualObjectInfo[] List(string virtualFolderPath)
        {
            ValidateVirtualPath(virtualFolderPath);

            // Folder paths must end with '/'. "/docs/" is listed, but "/docs" is refused even when
            // that folder exists.
            if (!virtualFolderPath.EndsWith(VPATH_REQUIRED_END_FOLDER))
            {
                throw new ArgumentException(VirtualStorage.StringsResource.INVALID_VFOLDER_FORMAT);
            }

            return Provider.List(virtualFolderPath);
        }

        /// <summary>
        /// Writes the file from an array of bytes to the virtual path.
        /// </summary>
        /// <param name="bytes">An array of bytes representing the file to write.</param>
        /// <param name="virtualPath">A valid virtual path.</param>
        public void WriteFromByteArray(byte[] bytes, string virtualPath)
        {
            ValidateVirtualPath(virtualPath);

            // Writes the whole array in one call and overwrites any existing file. No progress
            // form is shown and no ProgressUpdate events are raised.
            using (Stream destinationstream = Provider.OpenWrite(virtualPath, false))
            {
                destinationstream.Write(bytes, 0, bytes.Length);
                destinationstream.Flush();
            }
        }

        /// <summary>
        /// Writes the file from a stream to the specified virtual path.
        /// </summary>
        /// <param name="stream">A stream that references a resource to be written.</param>
        /// <param name="virtualPath">A valid virtual path.</param>
        public void WriteFromStream(Stream stream, string virtualPath)
        {
            ValidateVirtualPath(virtualPath);

            try
            {
                // A plain stream gives no total, so the form opens with a maximum of 0 and shows
                // only the byte count.
                ShowProgressForm();
                WriteStreamToVirtualPath(stream, virtualPath);
            }
            finally
            {
                CloseProgressForm();
            }
        }

        /// <summary>
        /// Writes the file from fileName resource to the specified virtual path.
        /// </summary>
        /// <param name="fileName">A valid OS level path to the file</param>
        /// <param name="virtualPath">A valid virtual path.</param>
        public void WriteFromFile(string fileName, string virtualPath)
        {
            ValidateVirtualPath(virtualPath);

            // Checked first so that a missing local file gives FileNotFoundException before
            // anything is opened on the provider side.
            if (File.Exists(fileName))
            {
                using (FileStream sourceStream = File.OpenRead(fileName))
                {
                    try
                    {
                        FileInfo fileInfo = new FileInfo(fileName);
                        // The local file's length becomes the bar's maximum, so upload progress
                        // shows as a percentage.
                        ShowProgressForm(fileInfo.Length);
                        WriteStreamToVirtualPath(sourceStream, virtualPath);
                    }
                    finally
                    {
                        CloseProgressForm();
                    }
                }
            }
            else
            {
                throw new FileNotFoundException("'" + fileName + "' does not exist.");
            }
        }

        #endregion Read/Write Methods

        #region Manage methods

        /// <summary>
        /// Deletes the file item from the underlying provider.
        /// </summary>
        /// <param name="virtualPath">A valid virtual path</param>
        public void Delete(string virtualPath)
        {
            ValidateVirtualPath(virtualPath);
            // What happens to a missing entry depends on the provider; FileSystemProvider ignores
            // it silently.
            Provider.Delete(virtualPath);
        }

        /// <summary>
        /// Create a directory in the underlying storage channel.
        /// </summary>
        /// <param name="virtualFolderPath">The virtual parent path</param>
        /// <param name="newDirectoryName">The new directory name.</param>
        public void CreateDirectory(string virtualFolderPath, string newDirectoryName)
        {
            ValidateVirtualPath(virtualFolderPath);
            // Only the parent path is checked here. The new name goes to the provider as given, so
            // the provider must check it, as FileSystemProvider does against its root.
            Provider.CreateDirectory(virtualFolderPath, newDirectoryName);
        }

        /// <summary>
        /// Get the size of the file at the specified virtual path.
        /// </summary>
        /// <param name="virtualPath">A virtual path to a file.</param>
        /// <returns>The size of the file in bytes as reported by the provider.</returns>
        public long GetFileSize(string virtualPath)
        {
            ValidateVirtualPath(virtualPath);
            return Provider.GetFileSize(virtualPath);
        }

        #endregion Manage methods

        #region Common Methods

        /// <summary>
        /// Closes the storage channel and release resources.
        /// </summary>
        public void Dispose()
        {
            // Once m_disposed is set, further calls do nothing.
            if (!m_disposed)
            {
                Dispose(true);
            }
        }

        /// <summary>
        /// Closes the storage channel and release resources exactly the same
        /// way <see cref="Dispose"/> does.
        /// </summary>
        /// <remarks>WARNING: Do not call the method directly. Use the IDisosable interface
        /// to initiate object clean-up.</remarks>
        /// <param name="disposing">Pass true to disposed the object. This method
        /// can be called on a seperate thread but this must be called within a try-catch block
        /// and the pass the true to the disposing.</param>
        protected void Dispose(bool disposing)
        {
            // Any progress form is closed before the provider is disposed, so the window does not
            // outlive the connection.
            if (disposing)
            {
                CloseProgressForm();
                m_Provider.Dispose();
                GC.SuppressFinalize(this);
            }

            // Set even when disposing is false, so a later call to Dispose() does no cleanup.
            m_disposed = true;
        }

        #endregion Common Methods

        #region Private Methods

        private void ShowProgressForm()
        {
            // 0 means the size is unknown, and the form hides its bar.
            ShowProgressForm(0);
        }

        private void ShowProgressForm(long progressMaximum)
        {
            if (m_ShowUI)
            {
                // Each call creates a new form; the form's constructor throws for a negative
                // maximum.
                m_ProgressForm = new FileTransferProgressForm(progressMaximum);

                // Fills in the count as 0 before the window appears, so the raw {0} placeholder is
                // never shown.
                m_ProgressForm.UpdateProgress(0);

                if (!String.IsNullOrEmpty(m_ProgressFormTitle))
                {
                    m_ProgressForm.SetTitle(m_ProgressFormTitle);
                }

                m_ProgressForm.Show();
                // Processes messages once so the window paints before the copy loop takes over the
                // thread.
                System.Windows.Forms.Application.DoEvents();
            }
        }

        private void GetFileSizeAndShowProgressForm(string virtualPath)
        {
            if (m_ShowUI)
            {
                Int64 contentLength = 0;

                try
                {
                    // Calls the public GetFileSize, which checks the path again and then asks the
                    // provider.
                    contentLength = GetFileSize(virtualPath);
                }
                catch (Exception ex)
                {
                    //Eat the exception, we cannot do anything about it
                    //this value should be 0 anyway if the provider errored.
                    contentLength = 0;
                }

                // Any failure to get the size ends here as 0, which gives a form without a bar
                // instead of stopping the download.
                ShowProgressForm(contentLength);
            }
        }

        private void CloseProgressForm()
        {
            if (m_ShowUI && m_ProgressForm != null)
            {
                // Close and then Dispose release the window handle, and DoEvents lets the screen
                // repaint where the window was.
                m_ProgressForm.Close();
                m_ProgressForm.Dispose();
                System.Windows.Forms.Application.DoEvents();
            }
        }

        private void UpdateProgressForm(long progress)
        {
            if (m_ShowUI && m_ProgressForm != null)
            {
                m_ProgressForm.UpdateProgress(progress);
            }
        }

        /// <summary>
        /// Requires a leading '/', none of INVALID_CHARS and no segment equal to "..". For example,
        /// "/a/../b" splits into "", "a", "..", "b" and is refused, while "/a..b/" passes because
        /// no segment is exactly "..". Single "." segments pass here, and FileSystemProvider's root
        /// check still applies to them.
        /// </summary>
        private void ValidateVirtualPath(string virtualPath)
        {
            // Null, empty and relative paths such as "docs/a.txt" all fail the same way.
            if (String.IsNullOrEmpty(virtualPath) || !virtualPath.StartsWith(VPATH_REQUIRED_START))
            {
                throw new ArgumentException(VirtualStorage.StringsResource.INVALID_VPATH, VPATH_PARAMETER_NAME);
            }

            if (virtualPath.IndexOfAny(INVALID_CHARS) != -1)
            {
                throw new ArgumentException(VirtualStorage.StringsResource.INVALID_CHARS, VPATH_PARAMETER_NAME);
            }

            foreach (string segment in virtualPath.Split('/'))
            {
                if (segment == "..")
                {
                    throw new ArgumentException(VirtualStorage.StringsResource.INVALID_VPATH, VPATH_PARAMETER_NAME);
                }
            }
        }

        private void WriteVirtualPathToStream(string virtualPath, Stream stream)
        {
            using (Stream sourceStream = Provider.OpenRead(virtualPath))
            {
                Copy(sourceStream, stream);
            }
        }

        private void WriteStreamToVirtualPath(Stream stream, string virtualPath)
        {
            using (Stream destinationStream = Provider.OpenWrite(virtualPath, false))
            {
                Copy(stream, destinationStream);
            }
        }

        /// <summary>
        /// Reads up to 1024 bytes at a time until Read returns 0. For a 2500-byte source the reads
        /// return 1024, 1024, 452 and 0, so the form and ProgressUpdate see 1024, 2048, 2500 and
        /// then 2500 once more. Neither stream is closed here; the callers own them.
        /// </summary>
        internal void Copy(System.IO.Stream sourceStream, System.IO.Stream destinationStream)
        {
            int readBytes = 0;

            long totalBytes = 0;
            byte[] bytes = new byte[BUFFER_MAX_LEN];

            do
            {
                readBytes = sourceStream.Read(bytes, 0, BUFFER_MAX_LEN);
                if (readBytes > 0)
                {
                    destinationStream.Write(bytes, 0, readBytes);
                }

                // The final read of 0 bytes adds nothing to the total but still triggers one more
                // update with the final count.
                totalBytes += readBytes;
                //Update the UI
                UpdateProgressForm(totalBytes);

                ProgressUpdateEventArgs args = new ProgressUpdateEventArgs(totalBytes);

                this.OnProgressUpdate(args);
            }
            while (readBytes != 0);

            // Flushed once after the last chunk, and the destination stream stays open.
            destinationStream.Flush();
        }

        #endregion Private Methods

        #region Events

        public event EventHandler<ProgressUpdateEventArgs> ProgressUpdate;

        /// <summary>
        /// Handlers run synchronously on the copying thread inside the loop. A slow handler slows
        /// the transfer, and an exception thrown by a handler stops the copy.
        /// </summary>
        protected internal void OnProgressUpdate(ProgressUpdateEventArgs e)
        {
            if (ProgressUpdate != null)
            {
                ProgressUpdate(this, e);
            }
        }

        #endregion Events
    }

    /// <summary>
    /// This class represents configuration parameters that are passed in the
    /// virtual storage provider implementation as a generic dictionary.
    /// </summary>
    public class ConfigurationParameters : Dictionary<string, string>
    {
        /// <summary>
        /// OrdinalIgnoreCase makes parameter names ignore case both in Parse and in every provider
        /// lookup, so "ROOTPATH" finds rootPath.
        /// </summary>
        public ConfigurationParameters() : base(StringComparer.OrdinalIgnoreCase) { }
    }
}
