using System;
using System.IO;
using System.Xml;
using System.Text;
using System.Web;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;
using System.Globalization;
using System.IO.IsolatedStorage;
using System.Runtime.InteropServices;
using System.Security.Cryptography;
using System.Reflection;
namespace Lizenzierung
{
	/// <summary>
	/// A license file that stores license information.
	/// </summary>
	[ComVisible(true), Serializable()]
    internal sealed partial class BlendFunction : ICloneable, IDisposable, RangeItemBase
    {
        private bool _isReadOnly;
        private RangeChangedHandler _changed;
        private RangeChangedHandler _bubbleHandler;
        private bool _disposing;
        private string _id;
		private MessageList _metaValues;
        private MessageList _editorState;
        internal string _location;
		private string _isfLocation;
        private ulong _fileId;
        private string _keyName;
        private string _originalLocation;
        private string _suggestedSaveLocation;
        private LocationSaveType _saveTo;
        private LicenseCollection _licenses;
        private LocationState _locationState;
        private int _releaseVersion;
        private bool _autoIncrementReleaseVersion;
        private ResourceCollection _resources;
        private Disposition _disposition;
		private ColorDefaults _superFormTheme;
		private LicenseInfo2 _templateLicense;
        /// <summary>
        /// Creates a new license file instance.
		/// </summary>
		public BlendFunction()
        {
			_id = Guid.NewGuid().ToString("B");
			_editorState = new MessageList();
			_autoIncrementReleaseVersion = true;
			_licenses = new LicenseCollection(this);
			_licenses.Changed += new RangeChangedHandler(ChildChanged);
			_metaValues = new MessageList();
			_metaValues.Changed += new RangeChangedHandler(MetaValuesChanged);
			_resources = new ResourceCollection();
			_resources.Changed += new RangeChangedHandler(ResourcesChanged);
        }
        /// <summary>
        /// Retrieves the license information from a file.
        /// </summary>
        /// <param name="fileName">The name of the file the license information is stored at.</param>
        /// <exception cref="ArgumentNullException"><paramref name="fileName"/> is a null reference.</exception>
		/// <exception cref="UnableToLocateLicenseException">The specified file was not found.</exception>
		/// <exception cref="InvalidLicenseFileException">The file does not contain valid license information.</exception>
		/// <exception cref="IOException">An I/O error occurs, such as specifying a device name.</exception>
		public BlendFunction(string fileName) : this()
		{
			this.Open(fileName);
		}
        /// <summary>
        /// Retrieves the license information from a file.
        /// </summary>
        /// <param name="fileName">The name of the file the license information is stored at.</param>
        /// <param name="tryShared">Specifies whether to try retrieving the license file from the application's local shared directory('shared files').</param>
        /// <exception cref="ArgumentNullException"><paramref name="fileName"/> is a null reference.</exception>
		/// <exception cref="UnableToLocateLicenseException">The specified file was not found.</exception>
		/// <exception cref="InvalidLicenseFileException">The file does not contain valid license information.</exception>
		/// <exception cref="IOException">An I/O error occurs, such as specifying a device name.</exception>
		public BlendFunction(string fileName, bool tryShared) : this()
		{
			this.LoadFile(fileName, tryShared);
		}
        /// <summary>
        /// Happens when this object is changed.
        /// </summary>
		event RangeChangedHandler RangeItemBase.Changed
		{
			add
			{
				lock(this)
				{
					_changed += value;
				}
			}
			remove
			{
				lock(this)
				{
					_changed -= value;
				}
			}
        }
		private void OnChanged(LicenseChangedEventArgs e)
        {
			if(_changed != null)
			{
				_changed(this, e);
			}
        }
        /// <summary>
        /// Releases any resource claimed by this object.
        /// </summary>
        public void Dispose()
        {
            if(_disposing)
                return;
            _disposing = true;
            foreach(LicenseInfo2 license in _licenses)
            {
                license.Dispose();
			}
			_licenses.Clear();
			GC.SuppressFinalize(this);
			_disposing = false;
        }
        /// <summary>
        /// The ID of the file.
        /// </summary>
        public string ID
        {
            get
            {
                return _id;
            }
            set
            {
                this.CheckReadOnly();
                if (_id != value)
                {
					_id = value;
					this.OnChanged("ID");
				}
			}
        }
        /// <summary>
        /// Specifies whether the file's disposition is unknown.
        /// </summary>
	    public bool IsUnknownDispositionAllowed
	    {
	        get
	        {
	            return (_disposition & Disposition.PlatformAccessDenied) != 0;
	        }
	    }
        /// <summary>
        /// The meta values of this file. These are intended for the developer's use.
        /// </summary>
        public MessageList MetaValues
        {
            get
            {
                return _metaValues;
            }
        }
        /// <summary>
        /// The editor's state. Don't mess with it.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MessageList EditorState
        {
            get
            {
                return _editorState;
            }
        }
        /// <summary>
        /// Gets the location the file was loaded from.
        /// </summary>
        public string Location
        {
            get
            {
                return _location;
            }
        }
        /// <summary>
        /// Specifies a string that can uniquely identify the associated application in case key lock licenses are to be used.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
        public string KeyName
        {
			get
			{
				return _keyName;
			}
			set
			{
				if(value == _keyName)
					return;
				_keyName = value;
				this.OnChanged("Key Name");
			}
        }		
		/// <summary>
		/// Gets a string indicating the location of the file from which to retrieve the licensing information.
		/// </summary>
        public string ResolvedFilePath
        {
            get
            {
                if (_location == null)
                    return ResourceFormatter.Format("<searching...>", new object[0]);
                else if (_disposition == Disposition.PlatformAccessDenied)
                    return ResourceFormatter.Format("<platform access denied>", new object[0]);
                return _location;
            }
        }
        /// <summary>
        /// Gets and sets the original location as used by the original creator of this object.
        /// </summary>
        public string OriginalLocation
        {
            get
            {
                return _originalLocation;
            }
            set
            {
                if (_originalLocation != value)
                {
					_originalLocation = value;
					this.OnChanged("Original Location");
				}
			}
        }
        /// <summary>
        /// Gets and sets the file name to be suggested when saving this license file.
        /// </summary>
        public string SuggestedSaveLocation
        {
            get
            {
                return _suggestedSaveLocation;
            }
            set
            {
                if (_suggestedSaveLocation != value)
                {
					_suggestedSaveLocation = value;
					this.OnChanged("Suggested Save Location");
				}
			}
        }
        /// <summary>
        /// Specifies whether the location can be changed if it's loaded from a read-only medium.
        /// </summary>
        public LocationSaveType SaveTo
        {
            get
            {
                return _saveTo;
            }
            set
            {
                this.CheckReadOnly();
                if (_saveTo != value)
                {
					_saveTo = value;
					this.OnChanged("Save To");
				}
			}
        }
        /// <summary>
        /// The collection of licenses stored.
        /// </summary>
        public LicenseCollection Licenses
        {
            get
            {
                return _licenses;
            }
        }
        /// <summary>
        /// Returns a value indicating whether this is an original file, a shared one or a custom one.
        /// </summary>
        public LocationState LocationState
        {
            get
            {
                return _locationState;
            }
        }
        /// <summary>
        /// The build version of the file. Takes affect only if the compiled license has <see cref="License.StrictBuildVersionPolicy"/> set to false and the license's build version is either 0 or not set at all. This value will apply to all licenses therefore but it cannot substitute anything custom. It is intended for little people who don't have a build system.
        /// </summary>
        public int ReleaseVersion
        {
            get
            {
                return _releaseVersion;
            }
            set
            {
                this.CheckReadOnly();
                if (_releaseVersion != value)
                {
					_releaseVersion = value;
					this.OnChanged("Release Version");
				}
			}
        }
        /// <summary>
        /// Specifies whether the release version should be incremented on every save.
        /// </summary>
        public bool AutoIncrementReleaseVersion
        {
            get
            {
                return _autoIncrementReleaseVersion;
            }
            set
            {
                this.CheckReadOnly();
                if (_autoIncrementReleaseVersion != value)
                {
					_autoIncrementReleaseVersion = value;
					this.OnChanged("Auto Increment Release Version");
				}
			}
        }
        /// <summary>
        /// Resources to be stored with this file.
        /// </summary>
        public ResourceCollection Resources
        {
            get
            {
                return _resources;
            }
        }
        /// <summary>
        /// Returns the file's disposition. This is relevant if the file was loaded from a source that provides disposition info.
        /// </summary>
        public Disposition Disposition
        {
            get
            {
                return _disposition;
            }
        }
		/// <summary>
		/// Gets and sets theme for generating Super Forms. You can change the appearance of this object to have a completely different look.
		/// </summary>
		public ColorDefaults SuperFormTheme
		{
			get
			{
				if(_superFormTheme == null)
					this.SetSuperFormTheme(null);
				return _superFormTheme;
			}
			set
			{
                this.CheckReadOnly();
				if(!object.ReferenceEquals(_superFormTheme, value))
				{
					this.SetSuperFormTheme(value);
					this.OnChanged("Super Form Theme");
				}
			}
        }
		private void SetSuperFormTheme(ColorDefaults theme)
		{
			if(theme == null)
			{
				theme = new ColorDefaults(ColorDefaults.DefaultBaseColor);
			}
			if(_superFormTheme != null)
			{
				_superFormTheme.Changed -= new RangeChangedHandler(ChildChanged);
			}
			_superFormTheme = theme;
			_superFormTheme.Changed += new RangeChangedHandler(ChildChanged);
		}
        /// <summary>
        /// Gets the template license used when generating splash screens.
        /// </summary>
		public LicenseInfo2 TemplateLicense
        {
            get
            {
                return _templateLicense;
            }
        }
        /// <summary>
        /// Sets the object to read-only.
        /// </summary>
        public void MakeReadOnly()
        {
            _isReadOnly = true;
        }
        internal void SetDispositionFlag()
        {
            if (ArgumentGuard.ArbitraryValuesAccepted())
				_disposition |= Disposition.PlatformAccessDenied;
        }
        private void CheckReadOnly()
        {
            if(_isReadOnly)
                throw new LicenseException("Object cannot be updated after its ID has been used.", "Licensing");            
        }
        /// <summary>
        /// Retrieves licenses by key.
        /// </summary>
        /// <param name="keyName">The key whose licenses to return.</param>
        /// <returns>The licenses whose key equals <paramref name="keyName"/>.</returns>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public ICollection FindLicenses(string keyName)
        {
            ArrayList licenses = new ArrayList();
            foreach(LicenseInfo2 license in _licenses)
            {
                if(license.IsFromKey(keyName))
                    licenses.Add(license);
            }
            return licenses;
        }
		/// <summary>
		/// Clears all values from this object.
		/// </summary>
		public void Reset()
		{
			_metaValues.Clear();
			_licenses.Clear();
			_location = null;
			_saveTo = LocationSaveType.File;
			_releaseVersion = 0;
			_disposition = Disposition.Unknown;
		}
        /// <summary>
        /// Locates and opens a license file.
        /// </summary>
        /// <param name="fileName">The name of the license file to look for.</param>
        /// <param name="tryShared">Specifies whether to try to locate the file in the application's local shared directory('shared files').</param>
        /// <exception cref="ArgumentNullException"><paramref name="fileName"/> is a null reference.</exception>
		/// <exception cref="UnableToLocateLicenseException">The specified file was not found.</exception>
		/// <exception cref="InvalidLicenseFileException">The file does not contain valid license information.</exception>
		/// <exception cref="IOException">An I/O error occurs, such as specifying a device name.</exception>
		public void LoadFile(string fileName, bool tryShared)
        {
            if(fileName == null)
                throw new ArgumentNullException("Specify a valid file name.");
            if(tryShared == true && !fileName.StartsWith(Constants.SHARED_FILES_PREFIX))
            {
                fileName = Path.GetFullPath(fileName);
                if(FileExistsInStorage(fileName))
                {
                    try{this.Open(Constants.SHARED_FILES_PREFIX + fileName); return;}
                    catch{}
                }
                if(!ExistsDirectory(fileName))
                {
                    string path2 = GenerateCustomPath(fileName);
                    if(File.Exists(path2))
                    {
                        try{this.Open(path2); return;}
                        catch{}
                    }
                }
            }
            this.Open(fileName);
        }
        /// <summary>
        /// Retrieves the license information from stream.
        /// </summary>
        /// <param name="stream">The stream containing the license information.</param>
        /// <exception cref="ArgumentNullException"><paramref name="stream"/> is a null reference.</exception>
		/// <exception cref="InvalidLicenseFileException">The stream does not contain valid license information.</exception>
		/// <exception cref="IOException">An I/O error occurs, such as specifying a device name.</exception>
        public void ReadFromStream(Stream stream)
        {
            if(stream == null)
                throw new ArgumentNullException("No stream specified.");
            this.Reset();
            int firstByte = stream.ReadByte();
            XmlTextReader reader;
            if(firstByte == 'X')
            {
                byte[] lenBytes = new byte[4];
                stream.Read(lenBytes, 0, lenBytes.Length);
                byte[] cipherbytes = new byte[BitConverter.ToInt32(lenBytes, 0)];
                stream.Read(cipherbytes, 0, cipherbytes.Length);
                using(SymmetricAlgorithm algo = SystemHelper.CreateSymmetricAlgorithm(false))
                {
                    algo.IV = new byte[16];
                    algo.Key = new byte[32];
                    Buffer.BlockCopy(ImageResources.ResourceBitmap13Bytes, 0, algo.IV, 0, algo.IV.Length);
                    Buffer.BlockCopy(ImageResources.ResourceBitmap13Bytes, algo.IV.Length, algo.Key, 0, algo.Key.Length);
                    cipherbytes = algo.CreateDecryptor().TransformFinalBlock(cipherbytes, 0, cipherbytes.Length);
                }
                reader = new XmlTextReader(new MemoryStream(cipherbytes, 0, cipherbytes.Length, false, false));
            }
            else
            {
                while(firstByte != '<' && firstByte != -1)
                {
                    firstByte = stream.ReadByte();
                }
                stream.Seek(-1, SeekOrigin.Current);
                reader = new XmlTextReader(stream);
            }
            reader.XmlResolver = null;
            this.Load(reader);
            ulong fileId = GetFileId(stream);
            if(_fileId != 0)
				_locationState = fileId == _fileId ? LocationState.File : LocationState.OriginalFile;
			else _locationState = LocationState.None;
		}
		/// <summary>
		/// Saves the license information to a file.
		/// </summary>
		/// <param name="fileName">The name of the file to save to.</param>
		/// <param name="priority">Determines whether shared files and custom saving is given priority over other file disposition status.</param>
		/// <param name="hint">Determines how the file contents are written.</param>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public void WriteFile(string fileName, bool priority, SigningKey hint)
		{
			this.WriteFile(fileName, priority, hint, false, false);
        }        
        /// <summary>
        /// Writes the license information to a stream.
        /// </summary>
        /// <param name="stream">The stream to write the license information to.</param>
        /// <param name="saveStreamPosition">Determines whether the information is written as plain UTF-8 text instead of encrypted.</param>
		/// <exception cref="IOException">An I/O error occurs, such as specifying a device name.</exception>
        public void WriteToStream(Stream stream, bool saveStreamPosition)
        {
            this.WriteToStream(stream, saveStreamPosition, false, SigningKey.Auto);
		}
        private void WriteToStream(Stream stream, bool saveStreamPosition, bool getFileId, SigningKey loadHints)
        {
            if(getFileId)
            {
                _fileId = GetFileId(stream);
            }
            string file = this.BuildXml(loadHints);
            if(saveStreamPosition)
            {
                StreamWriter writer = new StreamWriter(stream, new UTF8Encoding(false));
                writer.Write(file);
                writer.Flush();
                if(stream.Length - stream.Position > 0)
                {
                    try
                    {
						// Some of these streams may be read-only.
						stream.SetLength(stream.Position);
					}
					catch
					{
						byte[] padding = new byte[stream.Length - stream.Position];
						stream.Write(padding, 0, padding.Length);
						writer.Close();
					}
				}
			}
			else
			{
				stream.WriteByte((byte)'X');
                byte[] cleartextBytes = Encoding.UTF8.GetBytes(file);
				byte[] cipherbytes;
				using(SymmetricAlgorithm algo = SystemHelper.CreateSymmetricAlgorithm(false))
				{
					algo.IV = new byte[16];
					algo.Key = new byte[32];
					System.Buffer.BlockCopy(ImageResources.ResourceBitmap13Bytes, 0, algo.IV, 0, algo.IV.Length);
					System.Buffer.BlockCopy(ImageResources.ResourceBitmap13Bytes, algo.IV.Length, algo.Key, 0, algo.Key.Length);
					cipherbytes = algo.CreateEncryptor().TransformFinalBlock(cleartextBytes, 0, cleartextBytes.Length);
				}
				// clear 
				Array.Clear(cleartextBytes, 0, cleartextBytes.Length);
                byte[] lengthBytes = BitConverter.GetBytes(cipherbytes.Length);
				stream.Write(lengthBytes, 0, lengthBytes.Length);
				stream.Write(cipherbytes, 0, cipherbytes.Length);
				if(stream.Length - stream.Position > 0)
				{
					try{stream.SetLength(stream.Position);}
					catch
					{
						byte[] filler = new byte[stream.Length - stream.Position];
						Random random = new Random();
						random.NextBytes(filler);
                        stream.Write(filler, 0, filler.Length);
					}
				}
			}
		}
		/// <summary>
		/// Saves the license information to a stream.
		/// </summary>
		/// <param name="stream">The stream to write the license information to.</param>
		/// <exception cref="IOException">An I/O error occurs, such as specifying a device name.</exception>
        public void SaveToStream(Stream stream)
        {
			this.WriteToStream(stream, false);
		}
		private static ulong GetFileId(Stream underlyingStream)
		{
			try
			{
				FileStream fs = underlyingStream as FileStream;
				if(fs != null)
				{
					for(int x = 0; x < 2; x++)
					{
						// On the second pass the file is padded to 1024 bytes with random data.
						if(x == 1)
						{
							long pos = underlyingStream.Position;
							long fill = 1024L - underlyingStream.Length;
							if((fill > 0) && underlyingStream.CanWrite)
							{
								byte[] bytes = new byte[fill];
								Random rnd = new Random();
								rnd.NextBytes(bytes);
								fs.Seek(0L, SeekOrigin.End);
								fs.Write(bytes, 0, bytes.Length);
								fs.Seek(pos, SeekOrigin.Begin);
							}
						}
						fs.Flush();
						byte[] uniqueIdBuffer = new byte[16];
						byte[] largeBlockSizeBuffer = new byte[8];
						ulong[] inputBuffer = new ulong[16];
						uint status = 0;
						// Have to retrieve the handle this way because the file stream does not provide one if it's within a private storage section
                        IntPtr safeFileHandle = IntPtr.Zero;
						IsolatedStorageFileStream isoStream = fs as IsolatedStorageFileStream;
						if(isoStream != null)
						{
							FieldInfo fieldInfo = isoStream.GetType().GetField("m_FileStream", BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.GetField);
							if(fieldInfo != null)
							{
                                FileStream innerStream = fieldInfo.GetValue(isoStream) as FileStream;
								if(innerStream != null)
								{
									safeFileHandle = innerStream.Handle;
								}
							}
						}
						else safeFileHandle = fs.Handle;
						if(safeFileHandle != IntPtr.Zero)
						{
                            status = NativeFileApi.NtFsControlFile(
								safeFileHandle, IntPtr.Zero,  
								IntPtr.Zero, IntPtr.Zero, 
								uniqueIdBuffer,
								589939u,       // FSCTL_GET_RETRIEVAL_POINTERS
								largeBlockSizeBuffer,
								(uint)largeBlockSizeBuffer.Length, inputBuffer,
								(uint)(inputBuffer.Length * 8)); //result in bytes
						}
						if(status != 0xC0000011)
						{
							if(status == 0)
							{
								ulong result = inputBuffer[3];
								return result;
							}
							return 0;
						}
					}
				}
			}
			catch{}
			return 0;
		}
		/// <summary>
		/// Saves the license information to a file.
		/// </summary>
		/// <param name="fileName">The name of the file to save to.</param>
		/// <exception cref="OverwritingLicenseFileException"><paramref name="fileName"/> specifies a file that contains license information.</exception>
		/// <exception cref="IOException">An I/O error occurs, such as specifying a device name.</exception>
		public void SaveAs(string fileName)
        {
            this.WriteFile(fileName, false, SigningKey.Auto);
        }
		/// <summary>
		/// Saves the license information to the location it was loaded from.
		/// </summary>
        public void Save()
		{
			this.SaveAs(null);
        }
		/// <summary>
		/// Alters how the file is saved.
		/// </summary>
        /// <param name="priority">The way this file is to be saved.</param>
        /// <remarks>
        /// If the <see cref="Location"/> is a null reference this method will have no effect until changes are actually saved.
        /// </remarks>
        public void SaveWithFormat(bool priority)
        {
            this.WriteFile(null, priority, SigningKey.Auto);
        }
        /// <summary>
        /// Gets the full string version of this file.
        /// </summary>
        /// <returns>A string that contains licensing information.</returns>
		public string ToXmlString()
		{
			return this.BuildXml(SigningKey.Complete);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public string BuildXml(SigningKey hint)
		{
			string file;
			using(MemoryStream stream = new MemoryStream(1024))
			{
				XmlTextWriter writer = new XmlTextWriter(stream, new UTF8Encoding(false));
				writer.WriteStartDocument();
                writer.Indentation = 1;
                writer.IndentChar = '\t';
                writer.Formatting = Formatting.Indented;
				writer.WriteStartElement("License-File");
                writer.WriteAttributeString("Id", _id.ToString());
				if(_keyName != null)
				{
					writer.WriteAttributeString("Key-Name", _keyName);
				}
				if(_saveTo != 0)
				{
					writer.WriteAttributeString("Save-To", ((int)_saveTo).ToString());
				}
				if(_releaseVersion != 0)
				{
					writer.WriteAttributeString("ReleaseVersion", _releaseVersion.ToString());
				}
                if (!_autoIncrementReleaseVersion)
                {
                    writer.WriteAttributeString("no-auto-increment-release", "true");
                }
                if (_fileId != 0)
                {
                    writer.WriteAttributeString("FileId", global::ArgumentGuard.EncodeBytes(BitConverter.GetBytes(_fileId), null, 9, 0, 8, true));
                }
                if (_originalLocation != null)
				{
					writer.WriteAttributeString("Original-Location", _originalLocation);
				}
				if(_suggestedSaveLocation != null)
				{
					writer.WriteAttributeString("Suggested-SaveLocation", _suggestedSaveLocation);
				}
				foreach(LicenseInfo2 license in _licenses)
                {
                    if (license.Save(writer, SigningKey.Auto, null) == false)
                        throw new LicenseException("Save function of license denied: ", null, NoticeType.Assertion, license);
                }
				_metaValues.Save(writer, "Meta-Values");
				_editorState.Save(writer, "Editor-State");
				if(_superFormTheme != null)
				{
					_superFormTheme.Save(writer, hint);
				}
				_resources.Save(writer, hint);
				if(_templateLicense != null)
				{
					writer.WriteStartElement("Template");
					_templateLicense.Save(writer, SigningKey.Auto, null);
					writer.WriteEndElement();
				}
				writer.Close();
                file = Encoding.UTF8.GetString(stream.ToArray());
			}
			return file;
		}
        /// <summary>
        /// Retrieves a file's licensing data from an xml string
        /// </summary>
        /// <param name="source">The xml-string to retrieve the data from.</param>
        /// <exception cref="ArgumentNullException"><paramref name="source"/> is a null reference.</exception>
		/// <exception cref="ArgumentException"><paramref name="source"/> is an empty string.</exception>
		/// <exception cref="InvalidLicenseFileException">The string does not contain valid license information.</exception>
		/// <exception cref="UnableToLocateLicenseException">The string does not contain valid license information.</exception>
		public void LoadXml(string source)
        {
            XmlTextReader reader = new XmlTextReader(source, XmlNodeType.Element, null);
            reader.XmlResolver = null;
            this.Load(reader);
            reader.Close();
        }
        /// <summary>
        /// Writes the file to the current HTTP response.
        /// </summary>
        /// <param name="fileName">The file name offered for download.</param>
        /// <param name="inline">Specifies whether to leave out the download header.</param>
        public void WriteToHttpResponse(string fileName, bool inline)
        {
            HttpResponse response = HttpContext.Current.Response;
            if(!response.BufferOutput)
                throw new LicenseException("Response output must be buffered.");
            response.Clear();
            if(HttpContext.Current.Request.Browser.Browser.IndexOf("IE") > -1)
            {
                response.ContentType = "multipart/x-mixed-replace";
            }
            else
            {
                response.ContentType = "application/x-license-file";
            }
            if(!inline)
            {
                response.AppendHeader("Content-Disposition", string.Format(CultureInfo.InvariantCulture, "attachment; filename=\"{0}\"", fileName));
            }
            response.Write(this.ToXmlString());
        }
        /// <summary>
        /// Offers the file for download in the current HTTP response.
        /// </summary>
        /// <param name="fileName">The file name offered for download.</param>
        public void WriteDownload(string fileName)
        {
            this.WriteToHttpResponse(fileName, false);
        }
        internal static string ComputePathHash(string filter)
        {
            return global::ArgumentGuard.GenerateHashCode(Path.GetFullPath(filter)).ToString("D", CultureInfo.InvariantCulture);
        }
        internal static string ComputeCaseInsensitivePathHash(string filter)
        {
            if(filter == null || filter.Length == 0)
            {
                int hash = global::ArgumentGuard.GenerateHashCode("");
                return hash.ToString("D", CultureInfo.InvariantCulture);
            }
            return global::ArgumentGuard.GenerateHashCode(Path.GetFullPath(filter.ToLower(CultureInfo.InvariantCulture))).ToString("D", CultureInfo.InvariantCulture);
        }

        internal static bool FileExistsInStorage(string filter)
        {
			if(SystemHelper.IsRijndaelAvailable)
                return false;
            try
            {
                if(DirectoryExistsInStorage(Path.GetDirectoryName(filter)) == false)
                    return false;
                using(IsolatedStorageFile file = OpenUserStore())
                {
                    return file.GetFileNames(ComputeCaseInsensitivePathHash(filter)).Length > 0;
                }
            }
            catch
            {
            }
            return false;
        }
        internal static bool DirectoryExistsInStorage(string orgPath)
        {
			if(SystemHelper.IsRijndaelAvailable)
                return false;
            try
            {
                using(IsolatedStorageFile file = OpenUserStore())
                {
                    return file.GetDirectoryNames(ComputePathHash(orgPath)).Length > 0;
                }
            }
            catch
            {
            }
            return false;
        }
		internal static IsolatedStorageFile OpenUserStore()
		{
			IsolatedStorageFile storage = null;
			try
			{
				storage = IsolatedStorageFile.GetUserStoreForAssembly();
				storage.GetDirectoryNames(Constants.DIRECTORY_PATH);
				return storage;
			}
			catch{}
			return IsolatedStorageFile.GetUserStoreForDomain();
		}
	}
}
