/*
 * Loads and saves the licence file behind a BlendFunction. Open and WriteFile use either a plain
 * file or the user's isolated store, chosen by the shared prefix on the name. Both record the name
 * they used in _location, so a later WriteFile with a null name writes back to the same place.
 * Load reads the License-File root's attributes, then hands its children to the licence,
 * meta-value, editor-state and template readers. Clone copies the object through its complete XML.
 * The change handlers route child notifications into OnChanged.
 */
using System;
using System.Globalization;
using System.IO;
using System.IO.IsolatedStorage;
using System.Text;
using System.Xml;

namespace Lizenzierung
{
	// The other half of BlendFunction (the licence file): opening, reading, writing and the change events.
	internal sealed partial class BlendFunction
	{
		/// <summary>Opens a licence file, from isolated storage where the name has the shared prefix.</summary>
		public void Open(string fileName)
		{
			ArgumentGuard.NotNull(fileName, "fileName");
			// A name with the prefix refers to isolated storage. The rest of the name is turned
			// into the store's file name by StoragePath, so Open and WriteFile map the same name
			// to the same stored file.
			if (fileName.StartsWith(Constants.SHARED_FILES_PREFIX))
			{
				string path = fileName.Substring(Constants.SHARED_FILES_PREFIX.Length);
				using (IsolatedStorageFile storage = OpenUserStore())
				using (Stream stream = new IsolatedStorageFileStream(StoragePath(path), FileMode.Open, FileAccess.Read, FileShare.Read, storage))
					ReadFromStream(stream);
			}
			else
			{
				using (Stream stream = new FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.Read))
					ReadFromStream(stream);
			}
			// This runs only after the read succeeds, so an open that throws leaves the previous
			// location unchanged.
			_location = fileName;
		}

		/// <summary>Reads the License-File element; anything else, or a licence that cannot be read, is rejected.</summary>
		public void Load(XmlReader reader)
		{
			reader.MoveToContent();
			// MoveToContent has already skipped the XML declaration and whitespace, so this
			// compares the real root element.
			if (reader.Name != "License-File")
				throw new LicenseException("The file is not a license file.");
			// Id keeps its current value when the attribute is absent. The fields below are reset
			// to defaults instead.
			string value = reader.GetAttribute("Id");
			if (value != null)
				_id = value;
			_keyName = reader.GetAttribute("Key-Name");
			value = reader.GetAttribute("Save-To");
			// A missing Save-To gives File. A present value is parsed as an integer and cast
			// without a range check.
			_saveTo = value == null ? LocationSaveType.File : (LocationSaveType)SystemHelper.ParseIntText(value);
			value = reader.GetAttribute("ReleaseVersion");
			_releaseVersion = value == null ? 0 : SystemHelper.ParseIntText(value);
			// Only the exact text "true" turns auto-increment off. A missing attribute, or "True",
			// leaves it on.
			_autoIncrementReleaseVersion = reader.GetAttribute("no-auto-increment-release") != "true";
			value = reader.GetAttribute("FileId");
			// A missing FileId and one that does not parse as hex both end up as 0.
			_fileId = value == null ? 0 : DecodeFileId(value);
			_originalLocation = reader.GetAttribute("Original-Location");
			_suggestedSaveLocation = reader.GetAttribute("Suggested-SaveLocation");
			if (reader.IsEmptyElement)
			{
				reader.Read();
				return;
			}
			reader.Read();
			// Each known child is consumed by its reader. The first non-start node is taken as the
			// closing License-File tag: it is read past and the loop ends.
			while (!reader.EOF)
			{
				reader.MoveToContent();
				if (!reader.IsStartElement())
				{
					reader.Read();
					break;
				}
				switch (reader.Name)
				{
					case "License":
						LicenseInfo2 license = new LicenseInfo2();
						if (!license.Load(reader))
							throw new LicenseException("A license of the file cannot be read.");
						_licenses.Add(license);
						break;
					case "Meta-Values":
						_metaValues.T(reader);
						break;
					case "Editor-State":
						_editorState.T(reader);
						break;
					// Template wraps a License element. The reader steps into it, loads that
					// licence, then reads past the closing Template tag.
					case "Template":
						reader.Read();
						reader.MoveToContent();
						_templateLicense = new LicenseInfo2();
						if (!_templateLicense.Load(reader))
							throw new LicenseException("The template license cannot be read.");
						reader.MoveToContent();
						reader.Read();
						break;
					default:
						reader.Skip();
						break;
				}
			}
		}

		/// <summary>
		/// Parses hex and reverses the byte order. For example, on a little-endian machine
		/// "0102030405060708" parses to 0x0102030405060708, and after reversal ToUInt64 gives
		/// 0x0807060504030201.
		/// </summary>
		private static ulong DecodeFileId(string value)
		{
			ulong id;
			if (!ulong.TryParse(value, NumberStyles.HexNumber, CultureInfo.InvariantCulture, out id))
				return 0;
			byte[] bytes = BitConverter.GetBytes(id);
			Array.Reverse(bytes);
			return BitConverter.ToUInt64(bytes, 0);
		}

		/// <summary>Writes the file: plain XML with <paramref name="plain"/>, else encrypted; to isolated storage with <paramref name="shared"/>.</summary>
		public void WriteFile(string fileName, bool plain, SigningKey hint, bool getFileId, bool shared)
		{
			// With no name given, the file goes back to where it was opened or last written, else
			// to the suggested location.
			if (fileName == null)
				fileName = _location ?? _suggestedSaveLocation;
			if (fileName == null)
				throw new ArgumentNullException("fileName");
			if (shared || fileName.StartsWith(Constants.SHARED_FILES_PREFIX))
			{
				// Without the prefix, the full path is the key, so one file reached through
				// different relative names maps to one stored entry.
				string path = fileName.StartsWith(Constants.SHARED_FILES_PREFIX) ? fileName.Substring(Constants.SHARED_FILES_PREFIX.Length) : Path.GetFullPath(fileName);
				using (IsolatedStorageFile storage = OpenUserStore())
				{
					storage.CreateDirectory(ComputePathHash(Path.GetDirectoryName(path)));
					using (Stream stream = new IsolatedStorageFileStream(StoragePath(path), FileMode.Create, FileAccess.ReadWrite, FileShare.None, storage))
						WriteToStream(stream, plain, getFileId, hint);
				}
				// The location is recorded with the prefix, so Open and a later WriteFile(null) go
				// back to isolated storage.
				_location = Constants.SHARED_FILES_PREFIX + path;
				return;
			}
			using (Stream stream = new FileStream(fileName, FileMode.Create, FileAccess.ReadWrite, FileShare.None))
				WriteToStream(stream, plain, getFileId, hint);
			_location = fileName;
		}

		private static string StoragePath(string path)
		{
			return ComputeCaseInsensitivePathHash(path);
		}

		private static bool ExistsDirectory(string fileName)
		{
			return Directory.Exists(Path.GetDirectoryName(fileName));
		}

		/// <summary>Where a licence file of a directory that does not exist is kept: the user's application data.</summary>
		private static string GenerateCustomPath(string fileName)
		{
			return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), Constants.DIRECTORY_PATH),
				ComputeCaseInsensitivePathHash(fileName) + Path.GetExtension(fileName));
		}

		public object Clone()
		{
			BlendFunction copy = new BlendFunction();
			// The copy is made by writing the complete XML and reading it into a fresh object, so
			// it shares no lists with this one.
			using (MemoryStream stream = new MemoryStream(Encoding.UTF8.GetBytes(BuildXml(SigningKey.Complete))))
				copy.ReadFromStream(stream);
			return copy;
		}

		private void OnChanged(string name)
		{
			OnChanged(new LicenseChangedEventArgs(name, this));
		}

		private void ChildChanged(object sender, LicenseChangedEventArgs e)
		{
			OnChanged(e);
		}

		private void MetaValuesChanged(object sender, LicenseChangedEventArgs e)
		{
			// Unlike ChildChanged, which passes the child's arguments on unchanged, this reports
			// only the name "Meta Values" with this object as the element.
			OnChanged("Meta Values");
		}

		private void ResourcesChanged(object sender, LicenseChangedEventArgs e)
		{
			OnChanged("Resources");
		}
	}
}
