using System;
using System.Collections;
using System.Reflection;
using System.ComponentModel;
using System.Resources;
using System.Windows.Forms;

namespace Lizenzierung
{	
	/// <summary>
	/// Represents a <see cref="System.Attribute"/> that describes the version and licence identity of an object supporting this toolkit.
	/// </summary>
	[AttributeUsage(AttributeTargets.Assembly | AttributeTargets.Class, AllowMultiple = false, Inherited = true)]
	internal sealed partial class LicenseAttribute : Attribute
	{
		internal LicenseOptions Options;
		public LicenseAttribute()
		{
			Options = new LicenseOptions();
			Options.Reset();
		}
		private static Hashtable properties = new Hashtable();

		public string Banner{set{Options.Copyright = value;}}
		public string Vendor{set{Options.CompanyName = value;}}
		public string Product{set{Options.ProductName = value;}}
		public string Version{set{Options.Description = value;}}
		public string Website{set{Options.SupportLink = value;}}
		public string Token{get{return Options.ContactAddress;}set{Options.ContactAddress = value;}}
		public bool Trial{set{Options.BannerVisible = value;}}
		public string Serial{set{Options.TrademarkText = value;}}
		public bool Strict{set{Options.Enabled = value;}}
		public bool Silent{set{Options.SilentMode = value;}}
		public bool Offline{set{Options.TrialNoticeVisible = value;}}
		public bool Verbose{set{Options.ExportAllowed = value;}}
		public bool Logged{set{Options.Locked = value;}}
		
		public static LicenseOptions ForAssembly(System.Type type)
		{
			try
			{
				return ForAssembly(type == null ? null:type.Assembly);
			}
			catch
			{
				return new LicenseOptions();
			}
		}
	}

	/// <summary>
	/// <see cref="System.ValueType"/> Object used to represent a 2D Matrix with a factor and Offset
	/// </summary>
	internal struct ConvolutionKernel
	{
		internal static readonly ConvolutionKernel Identity = new ConvolutionKernel(new int[,]{{0, 0, 0}, {0, 1, 0}, {0, 0, 0}}, 1, 0);
		internal static readonly ConvolutionKernel Box = new ConvolutionKernel(new int[,]{{1, 1, 1}, {1, 1, 1}, {1, 1, 1}}, 9, 0);
		internal static readonly ConvolutionKernel Sharpen = new ConvolutionKernel(new int[,]{{0, -2, 0}, {-2, 11, -2}, {0, -2, 0}}, 3, 0);
		internal static readonly ConvolutionKernel Laplacian = new ConvolutionKernel(new int[,]{{-1, 0, -1}, {0, 4, 0}, {-1, 0, -1}}, 1, 127);
		internal static readonly ConvolutionKernel Prewitt = new ConvolutionKernel(new int[,]{{1, 1, 1}, {0, 0, 0}, {-1, -1, -1}}, 1, 127);

		internal readonly int[,] Matrix;
		internal readonly int Factor;
		internal readonly int Offset;
		internal readonly int Width;
		internal readonly int Height;
		internal readonly bool IsSymmetrical;

		/// <summary>
		/// Constructor that sets the 2D Matrix coordinates
		/// </summary>
		/// <param name="matrix">2D Matrix coordinates</param>
		/// <param name="factor">Factor of Offset</param>
		/// <param name="offset">Adjust offset position of the matrix</param>
		public ConvolutionKernel(int[,] matrix, int factor, int offset)
		{
			this.Matrix = matrix;
			this.Factor = factor;
			this.Offset = offset;
			this.Width = matrix.GetUpperBound(0)+1;
			this.Height = matrix.GetUpperBound(1)+1;
			this.IsSymmetrical = false;
		}
		/// <summary>
		/// Constructor that sets the 2D Matrix coordinates and the object
		/// to the symetric property
		/// </summary>
		/// <param name="matrix">2D Matrix coordinates</param>
		/// <param name="factor">Factor of Offset</param>
		/// <param name="offset">Adjust offset position of the matrix</param>
		/// <param name="isSymmetrical">Defines whether the matrix is Symmetrical</param>
		public ConvolutionKernel(int[,] matrix, int factor, int offset, bool isSymmetrical)
		{
			this.Matrix = matrix;
			this.Factor = factor;
			this.Offset = offset;
			this.Width = matrix.GetUpperBound(0)+1;
			this.Height = matrix.GetUpperBound(1)+1;
			this.IsSymmetrical = isSymmetrical;
		}
		/// <summary>
		/// Copy constructor that copies 2D Matrix coordinates
		/// </summary>
		/// <param name="matrix">An object of the type <see cref="ConvolutionKernel"/> </param>
		public ConvolutionKernel(ConvolutionKernel matrix)
		{
			this.Matrix = matrix.Matrix;
			this.Factor = matrix.Factor;
			this.Offset = matrix.Offset;
			this.Width = matrix.Width;
			this.Height = matrix.Height;
			this.IsSymmetrical = matrix.IsSymmetrical;
		}
		/// <summary>
		/// Returns a copy of this <see cref="ConvolutionKernel"/>.
		/// </summary>
		/// <returns>A copy of the <see cref="ConvolutionKernel"/> Object</returns>
		public ConvolutionKernel Duplicate()
		{
			return new ConvolutionKernel(this);
		}
	}

	/// <summary>
	/// Record holding the copyright / licence / version information of an application.
	/// This class cannot be inhereted.
	/// </summary>
	internal sealed class LicenseOptions : ICloneable
	{
		internal string ProductNameValue;
		internal string CompanyNameValue;
		internal string DescriptionValue;
		internal string CopyrightValue;
		internal string Trademark;
		internal string SupportUrl;
		internal string ContactEmail;
		internal bool IsLocked;
		internal bool ShowBanner = true;
		internal bool IsEnabled = true;
		internal bool IsSilent = true;
		internal bool ShowTrialNotice = true;
		internal bool AllowExport = true;
		public LicenseOptions()
		{
		}
		public void Reset()
		{
			this.ProductNameValue = null;
			this.CopyrightValue = null;
			this.DescriptionValue = null;
			this.CompanyNameValue = null;

			this.ShowBanner = true;
			this.IsEnabled = !SystemHelper.IsWinCe;
			this.ShowTrialNotice = true;
			this.IsSilent = true;
			this.AllowExport = true;

			this.SupportUrl = null;
			this.ContactEmail = null;
		}
		/// <summary>
		/// Object Formal Title for Identification
		/// </summary>
		public string ProductName
		{
			get{return ProductNameValue;}
			set{ProductNameValue = value;}
		}
		public string CompanyName
		{
			get{return CompanyNameValue;}
			set{CompanyNameValue = value;}
		}
		public string Description
		{
			get{return DescriptionValue;}
			set{DescriptionValue = value;}
		}
		/// <summary>
		/// Main Copyright information that appears on the Application Object
		/// </summary>
		public string Copyright
		{
			get{return CopyrightValue;}
			set{CopyrightValue = value;}
		}
		public bool BannerVisible
		{
			get{return ShowBanner;}
			set{ShowBanner = value;}
		}
		public string TrademarkText
		{
			get{return Trademark;}
			set{Trademark = value;}
		}
		public bool Enabled
		{
			get{return SystemHelper.TryInitializeStyleMethods() && IsEnabled;}
			set{IsEnabled = value;}
		}
		public string SupportLink
		{
			get{return SupportUrl;}
			set{SupportUrl = value;}
		}
		public string ContactAddress
		{
			get{return ContactEmail;}
			set{ContactEmail = value;}
		}
		public bool SilentMode
		{
			get{return IsSilent;}
			set{IsSilent = value;}
		}
		public bool TrialNoticeVisible
		{
			get{return ShowTrialNotice;}
			set{ShowTrialNotice = value;}
		}
		public bool ExportAllowed
		{
			get{return AllowExport;}
			set{AllowExport = value;}
		}
		public bool Locked
		{
			get{return IsLocked;}
			set{IsLocked = value;}
		}

		public LicenseOptions Duplicate()
		{
			return MemberwiseClone() as LicenseOptions;
		}
		object ICloneable.Clone()
		{
			return this.Duplicate();
		}
	}
}
