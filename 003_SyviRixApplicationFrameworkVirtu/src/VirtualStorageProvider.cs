/*
 * Defines the base class that every storage back-end derives from, and the connection is its
 * caller. The connection creates a provider and calls LoadConfiguration once with the parsed
 * configuration string. It then passes each virtual path, already checked, to Delete, OpenWrite,
 * OpenRead, List, CreateDirectory or GetFileSize, and calls Dispose when the connection is
 * disposed. As written, the class reports no capabilities and throws NotSupportedException from
 * every operation, so a derived provider overrides each Can... flag together with the operation
 * that flag enables.
 */
using System;
using System.IO;
using System.Collections.Generic;
using SyviRix.ApplicationFramework.VirtualStorage;

namespace SyviRix.ApplicationFramework.VirtualStorage
{
    /// <summary>
    /// The class is abstract but has no abstract members, so a subclass that overrides nothing
    /// still compiles and refuses every operation.
    /// </summary>
    public abstract class VirtualStorageProvider : IDisposable
    {
        /// <summary>
        /// A custom property that returns a provider defined path name.
        /// </summary>
        public virtual string PathName
        {
            // Null by default; VirtualStorageConnection.PathName passes this value on unchanged.
            get { return null; }
        }

        /// <summary>
        /// When overridden in a derrived class, specify if the provider is capable
        /// of deleting from the storage channel.
        /// </summary>
        public virtual bool CanDelete
        {
            // The Can... flags only report capabilities. Neither this class nor the connection
            // checks them before running an operation, so a flag left false next to an overridden
            // method does not stop that method from running.
            get { return false; }
        }

        /// <summary>
        /// When overridden in a derrived class, specify if the provider is capable
        /// of writing to the storage channel.
        /// </summary>
        public virtual bool CanWrite
        {
            get { return false; }
        }

        /// <summary>
        /// When overridden in a derrived class, specify if the provider is capable
        /// of reading from the storage channel.
        /// </summary>
        public virtual bool CanRead
        {
            get { return false; }
        }

        /// <summary>
        /// When overridden in a derrived class specify if the provider is capable
        /// of listing the objects in the waorage channel.
        /// </summary>
        public virtual bool CanList
        {
            get { return false; }
        }

        /// <summary>
        /// When overridden in a derrived class specify if the provider is capable
        /// of creating directories in a storage channel.
        /// </summary>
        public virtual bool CanCreateDirectory
        {
            get { return false; }
        }

        /// <summary>
        /// Set or read the configuration paramter. The specific parameters 
        /// are implementation dependant.
        /// </summary>
        /// <param name="parameters"></param>
        public virtual void LoadConfiguration(ConfigurationParameters parameters)
        {}

        /// <summary>
        /// Delete the entry at the specified virtual path. A derrived class can thow the NotSupportedException
        /// if the <see cref="CanDelete"/> is false.
        /// </summary>
        /// <param name="virtualPath">The virtual path to delete.</param>
        public virtual void Delete(string virtualPath)
        {
            // Each default operation throws NotSupportedException with a message from
            // StringsResource, and that is the error a caller gets from a provider that does not
            // override the operation.
            throw new NotSupportedException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.DELETE_NOT_SUPPORTED);
        }

        /// <summary>
        /// Open a stream for writing to the storage channel. A derrived class can thow the NotSupportedException
        /// if the <see cref="CanWrite"/> is false. 
        /// </summary>
        /// <param name="virtualPath">The virtual path to write to.</param>
        /// <param name="append">True to append, false to overwrite.</param>
        /// <returns></returns>
        public virtual Stream OpenWrite(string virtualPath, bool append)
        {
            // An override returns an open stream that the caller owns. The connection wraps it in
            // a using block and disposes it after copying data into it.
            throw new NotSupportedException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.WRITE_NOT_SUPPORTED);
        }

        /// <summary>
        /// Open a stream for reading from thew storage channel. A derrived class can thow the NotSupportedException
        /// if the <see cref="CanRead"/> is false.
        /// </summary>
        /// <param name="virtualPath">The virtual path to read from.</param>
        /// <returns></returns>
        public virtual Stream OpenRead(string virtualPath)
        {
            // As with OpenWrite, the returned stream belongs to the caller; the connection reads
            // it to the end in 1024-byte chunks and then disposes it.
            throw new NotSupportedException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.READ_NOT_SUPPORTED);
        }

        /// <summary>
        /// List the contents of the specified virtual folder. A derrived class can thow the NotSupportedException
        /// if the <see cref="CanList"/> is false.
        /// </summary>
        /// <param name="virtualFolderPath">A virtual path to a folder</param>
        /// <returns></returns>
        public virtual VirtualObjectInfo[] List(string virtualFolderPath)
        {
            // The connection calls this only with paths that end in '/', so an override can rely
            // on a folder-style path such as "/docs/".
            throw new NotSupportedException(SyviRix.ApplicationFramework.VirtualStorage.StringsResource.SEARCH_NOT_SUPPORTED);
        }

        /// <summary>
        /// When overridden in the derrived class, this method will create a new directory 
        /// at the specified virtual path.
        /// </summary>
        /// <param name="virtualFolderPath">The virtual path, to the parent folder.</param>
        /// <param name="newDirectoryName">The directory name.</param>
        public virtual void CreateDirectory(string virtualFolderPath, string newDirectoryName)
        {
            // The connection checks the parent path only with its general path check and does not
            // require a trailing '/', so an override receives the path as the caller wrote it.
            throw new NotSupportedException(VirtualStorage.StringsResource.CREATE_DIRECTORY_NOT_SUPPORTED);
        }

        /// <summary>
        /// Get the size using the specified virtual path.
        /// </summary>
        /// <param name="virtualPath">The virtual path to the file.</param>
        /// <returns>The size of the file or 0 if the item at the specified path does not exist.</returns>
        public virtual Int64 GetFileSize(string virtualPath)
        {
            // The connection calls this for its public GetFileSize. When the progress form is on,
            // it also calls it to size the progress bar before a download, and in that case any
            // exception is caught and treated as 0.
            throw new NotSupportedException(VirtualStorage.StringsResource.GET_SIZE_NOT_SUPPORTED);
        }

        /// <summary>
        /// When overridden in the derrived, this method is called to close any open connections
        /// and resources.
        /// </summary>
        public virtual void Dispose()
        { }
    }
}
