/*
 * Feeds licence files through BlendFunction.ReadFromStream and checks that reading works but no
 * plain, unsigned licence passes. File attributes and key names are read, every licence's Evaluate
 * refuses and records one entry, and an unknown root element is rejected.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using Xunit;

namespace Lizenzierung.Tests.Licensing
{
	// A licence file through the model: only plain, unsigned inputs; every licence is denied.
	public class LicenseFileTests
	{
		/// <summary>
		/// Reads the whole file from an in-memory stream, which is disposed once ReadFromStream
		/// returns.
		/// </summary>
		private static BlendFunction Load(byte[] content)
		{
			BlendFunction file = new BlendFunction();
			using (MemoryStream stream = new MemoryStream(content))
				file.ReadFromStream(stream);
			return file;
		}

		private static BlendFunction Load(string xml)
		{
			// Strings go in as UTF-8 bytes.
			return Load(Encoding.UTF8.GetBytes(xml));
		}

		[Fact]
		public void PlainFileLoadsButItsLicensesAreDenied()
		{
			BlendFunction file = Load("<?xml version=\"1.0\"?><License-File Id=\"{1}\" Key-Name=\"main\" ReleaseVersion=\"3\">"
				+ "<License Key-Name=\"main\" /><License Key-Name=\"other\" Signature=\"c2lnbmVk\" /></License-File>");
			Assert.Equal(3, file.ReleaseVersion);
			Assert.Equal("main", file.KeyName);
			// FindLicenses keeps only the licences with the given key name, so one of the two is
			// found.
			Assert.Single(file.FindLicenses("main"));
			// Both licences are refused, the one with a Signature attribute as well as the one
			// without, and each leaves one record.
			foreach (LicenseInfo2 license in file.Licenses)
			{
				EvaluationContext context = new EvaluationContext(license, typeof(object));
				Assert.NotEqual(ConnectionState.Completed, license.Evaluate(context));
				Assert.Equal(1, context.Records.Count);
			}
		}

		[Fact]
		public void LicenseObjectsOfAnUnsignedLicenseAreDenied()
		{
			LicenseInfo2 license = Load("<License-File><License Key-Name=\"main\" /></License-File>").Licenses.Cast<LicenseInfo2>().Single();
			EvaluationContext context = new EvaluationContext(license, typeof(object));
			// Neither the record nor the product accepts the context, and the product offers no
			// 'Time' feature.
			Assert.NotEqual(ConnectionState.Completed, new LicenseRecord().BeginRequest(context, true, new MessageList()));
			Assert.NotEqual(ConnectionState.Completed, new LicensedProduct().Evaluate(context, true));
			Assert.False(new LicensedProduct().CheckFeature("Time"));
		}

		[Fact]
		public void UnreadableFilesAreRejected()
		{
			// A root element other than License-File makes reading throw a LicenseException.
			Assert.Throws<LicenseException>(() => Load("<Other-File />"));
		}
	}
}
