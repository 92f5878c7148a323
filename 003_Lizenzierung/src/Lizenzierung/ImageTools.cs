using System;
using System.Collections.Specialized;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Globalization;
using System.Windows.Forms;
using System.Security.Permissions;

namespace Lizenzierung
{
	/// <summary>
	/// Simple Image Processing and Manipulation Routines
	/// </summary>
	/// <remarks>
	///	<para>
	///	All methods are static so there is no need to instantiate the class before use.
	///	Input and output bitmaps are represented in the runtime as <see cref="Bitmap"/>
	///	objects.  The main points of interest are colour and alpha channel manipulations
	///	and the convolution/matrix filters such as blurring.
	///	</para>
	///	</remarks>
	internal sealed class ImageTools
	{
		#region Private Members
		internal static HybridDictionary Cache;
		/// <summary>
		/// Identity colour matrix used as the base for alpha adjustments
		/// </summary>
		internal static float[][] ColorMatrixRows =
			{
				new float[] {1, 0, 0, 0, 0},
				new float[] {0, 1, 0, 0, 0},
				new float[] {0, 0, 1, 0, 0},
				new float[] {0, 0, 0, 1, 0},
				new float[] {0, 0, 0, 0, 1}
			};

		internal static readonly byte[] ClampTable = new byte[768];

		#endregion

		#region Constructors
		private ImageTools(){}
		#endregion

		#region Private Methods

		static ImageTools()
		{
			Cache = new HybridDictionary(64);

			for (int i = 0; i < 768; i++)
			{
				int	c = i - 255;
				ClampTable[i] = (byte)((c < 0) ? 0 : ((c > 255) ? 255 : c));
			}
		}

		/// <summary>
		/// Limits a value to the range covered by the clamp table (-255 to 512)
		/// </summary>
		private static int _table_index(int value)
		{
			return (value < -255) ? -255 : ((value > 512) ? 512 : value);
		}
		
		#endregion

		#region Public Methods

		/// <summary>
		/// Gets a section from a image creates a copy of it.
		/// </summary>
		/// <param name="Image">Image to create a copy from</param>
		/// <param name="Rect">Section of image to copy</param>
		/// <param name="PixelFormat">PixelFormat to use converting</param>
		/// <returns>A <see cref="Bitmap"/> class from the image defined</returns>
		public static Bitmap Crop(Bitmap Image, Rectangle Rect, PixelFormat PixelFormat)
		{
			if ((Rect.X == 0 && Rect.Y == 0) && (Rect.Width == Image.Width  && Rect.Height == Image.Height))
				return Image.Clone() as Bitmap;

			Bitmap new_image = new Bitmap(Rect.Width,Rect.Height,PixelFormat);
			try{
				using (Graphics copier = Graphics.FromImage(new_image))
				{
					copier.DrawImage(Image, new Rectangle(0,0,Rect.Width,Rect.Height), Rect, GraphicsUnit.Pixel);
				}
			}catch{
				if (new_image != null)
					new_image.Dispose();
				new_image = null;}
			return new_image;
		}

		/// <summary>
		/// Sets the Alpha channel of an image
		/// </summary>
		/// <param name="Image">Image to translocate</param>
		/// <param name="Alpha">Alpha value to use between 1 and 255</param>
		/// <returns>Bitmap in 32bppARGB format</returns>
		public static Bitmap ApplyOpacity(Image Image, int Alpha)
		{
			Bitmap output_image = new Bitmap(Image.Width, Image.Height, PixelFormat.Format32bppArgb);
			ColorMatrix color_matrix = new ColorMatrix(ColorMatrixRows);

			using (ImageAttributes attributes = new ImageAttributes())
			{
				color_matrix[3, 3] = (float)Alpha / 255;

				attributes.ClearColorMatrix();
				attributes.SetColorMatrix(color_matrix, ColorMatrixFlag.Default, ColorAdjustType.Bitmap);
				using (Graphics gr = Graphics.FromImage(output_image))
				{
					gr.DrawImage(Image,new Rectangle(0,0,output_image.Width, output_image.Height), 0, 0, output_image.Width, output_image.Height, GraphicsUnit.Pixel, attributes);
				}
				return output_image;
			}
		}

		public unsafe static Bitmap Tint(Bitmap Image, Color color, bool preserveAlpha)
		{
			Bitmap result = null;
			BitmapData input = null, dest = null;
			try{
				// get source image ptr
				if (preserveAlpha)
				{
					result = new Bitmap(Image.Width, Image.Height, PixelFormat.Format32bppArgb);
					input = Image.LockBits( new Rectangle(0, 0, Image.Width, Image.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb );
					dest = result.LockBits(new Rectangle(0, 0, Image.Width, Image.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb);
				}
				else
				{
					input = Image.LockBits(new Rectangle(0, 0, Image.Width, Image.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb);
					dest = input;
				}
				int* src = (int*) input.Scan0.ToPointer();
			// get dest image ptr
				int* dst = (int*) dest.Scan0.ToPointer();
			// Edit Pixel Values inv.
				int offset = input.Stride / 4 - Image.Width;
				int transparency, red;
				red = (color.R<<16) | (color.G<<8) | color.B;

				if (color.A == 255){
					transparency = unchecked((int)0xff000000);
				}else{
					transparency = color.A << 24;
				}
				int inv_width = Image.Width;
				int inv_height = Image.Height;

				for (int y = 0; y < inv_height; ++y){
					for (int x = 0; x < inv_width; ++x){
						*dst = ((*src & transparency) | ((red)));
						src++;
						dst++;
					}
					src += offset;
					dst += offset;
				}
			}
			catch(Exception){
				if (result != null){
					if (dest != null){
						result.UnlockBits(dest);
						dest = null;
					}
					if (preserveAlpha)
						result.Dispose();
				}
				throw;}
			finally{
				if (input != null)
							Image.UnlockBits(input);
						if (dest != null && result != null)
					result.UnlockBits(dest);}
			return preserveAlpha ? result : Image;
		}

		/// <summary>
		/// Filters an image using the specified kernel
		/// </summary>
		/// <param name="Image">Image to convolute</param>
		/// <param name="Kernel">Convolution kernel to use</param>
		/// <returns>The result <see cref="Bitmap"/></returns>
		public unsafe static Bitmap ApplyConvolution(Bitmap Image, ConvolutionKernel Kernel)
		{
			Bitmap dest = null, first_pass = null;
			BitmapData source_data = null;
			BitmapData dest_data = null;

			try
			{
				dest = new Bitmap(Image.Width, Image.Height, PixelFormat.Format32bppArgb);
				source_data = Image.LockBits(new Rectangle(0 , 0, Image.Width, Image.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb);
				dest_data = dest.LockBits(new Rectangle(0 , 0, Image.Width, Image.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb);

				int kernel_width = Kernel.Width;
				int kernel_height = Kernel.Height;
				int half_width = kernel_width >> 1;
				int half_height = kernel_height >> 1;

				int image_height = Image.Height;
				int image_width = Image.Width;
				int row_padding = source_data.Stride - (Image.Width << 2);
				int row_padding_pixels = row_padding >> 2;

				int[,] offsets = _transpose(Kernel, source_data.Stride);
				int[,] transposed_offsets = null;
				int weight_base = Kernel.Factor;
				int offset = Kernel.Offset;

				if (Kernel.IsSymmetrical)
					transposed_offsets = _transpose_2(Kernel, source_data.Stride);

				int[][] weights = new int[kernel_height][];
				for (int row = 0; row < kernel_height; row++)
				{
					int[] row_weights = new int[kernel_width];
					for (int col = 0; col < kernel_width; col++)
						row_weights[col] = Kernel.Matrix[col, row];
					weights[row] = row_weights;
				}
				int[][] row_offsets = new int[kernel_height][];
				for (int row = 0; row < kernel_height; row++)
				{
					int[] pixel_offsets = new int[kernel_width];
					for (int col = 0; col < kernel_width; col++)
						pixel_offsets[col] = offsets[col, row];
					row_offsets[row] = pixel_offsets;
				}

				fixed (byte* clamp = &ClampTable[255])
				{
					byte* src = (byte*)source_data.Scan0.ToPointer();
					byte* dst = (byte*)dest_data.Scan0.ToPointer();
					int* src_pixels = (int*)src;
					int sum_b, sum_g, sum_r, sum_a, color_weight, alpha_weight;

					for (int y = 0; y < image_height; y++)
					{
						int top = y - half_height;
						for (int x = 0; x < image_width; x++)
						{
							sum_b = 0;
							sum_g = 0;
							sum_r = 0;
							sum_a = 0;
							color_weight = weight_base;
							alpha_weight = weight_base;

							for (int row = 0; row < kernel_height; row++)
							{
								int[] row_weights = weights[row];
								int source_y = top + row;
								if (source_y < 0 || source_y >= image_height)
								{
									// rows outside the image are dropped from the weights
									for (int col = 0; col < kernel_width; col++)
									{
										color_weight -= row_weights[col];
										alpha_weight -= row_weights[col];
									}
								}
								else
								{
									int[] pixel_offsets = row_offsets[row];
									int left = x - half_width;
									for (int col = 0; col < kernel_width; col++)
									{
										int pixel_offset = pixel_offsets[col];
										int weight = row_weights[col];
										int source_x = left + col;
										if (source_x < 0 || source_x >= image_width)
										{
											color_weight -= weight;
											alpha_weight -= weight;
										}
										else if (src_pixels[pixel_offset >> 2] == 0)
										{
											color_weight -= weight;
										}
										else
										{
											sum_b += src[pixel_offset] * weight;
											sum_g += src[pixel_offset + 1] * weight;
											sum_r += src[pixel_offset + 2] * weight;
											sum_a += src[pixel_offset + 3] * weight;
										}
									}
								}
							}
							// avoid division by zero
							if (color_weight < 1)
								color_weight = 1;
							if (alpha_weight < 1)
								alpha_weight = 1;

							sum_b = sum_b / color_weight + offset;
							sum_g = sum_g / color_weight + offset;
							sum_r = sum_r / color_weight + offset;
							sum_a = sum_a / alpha_weight + offset;

							dst[0] = clamp[_table_index(sum_b)];
							dst[1] = clamp[_table_index(sum_g)];
							dst[2] = clamp[_table_index(sum_r)];
							dst[3] = clamp[_table_index(sum_a)];
							src += 4;
							dst += 4;
							src_pixels++;
						}
						src_pixels += row_padding_pixels;
						src += row_padding;
						dst += row_padding;
					}

					if (Kernel.IsSymmetrical)
					{
						// if symmetrical, then repeat the process along the other axis on the result image
						Image.UnlockBits(source_data);
						first_pass = dest;
						dest = new Bitmap(Image.Width, Image.Height, PixelFormat.Format32bppArgb);
						source_data = dest_data;
						dest_data = dest.LockBits(new Rectangle(0, 0, Image.Width, Image.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb);
						src = (byte*)source_data.Scan0.ToPointer();
						dst = (byte*)dest_data.Scan0.ToPointer();
						src_pixels = (int*)src;

						row_offsets = new int[kernel_height][];
						for (int row = 0; row < kernel_height; row++)
						{
							int[] pixel_offsets = new int[kernel_width];
							for (int col = 0; col < kernel_width; col++)
								pixel_offsets[col] = transposed_offsets[row, col];
							row_offsets[row] = pixel_offsets;
						}
						weights = new int[kernel_width][];
						for (int row = 0; row < kernel_height; row++)
						{
							int[] row_weights = new int[kernel_width];
							for (int col = 0; col < kernel_width; col++)
								row_weights[col] = Kernel.Matrix[col, row];
							weights[row] = row_weights;
						}

						for (int y = 0; y < image_height; y++)
						{
							int top = y - half_width;
							for (int x = 0; x < image_width; x++)
							{
								sum_b = 0;
								sum_g = 0;
								sum_r = 0;
								sum_a = 0;
								color_weight = weight_base;
								alpha_weight = weight_base;
								int left = x - half_height;

								for (int row = 0; row < kernel_height; row++)
								{
									int[] row_weights = weights[row];
									int source_x = left + row;
									if (source_x < 0 || source_x >= image_width)
									{
										for (int col = 0; col < kernel_width; col++)
										{
											color_weight -= row_weights[col];
											alpha_weight -= row_weights[col];
										}
									}
									else
									{
										int[] pixel_offsets = row_offsets[row];
										for (int col = 0; col < kernel_width; col++)
										{
											int pixel_offset = pixel_offsets[col];
											int weight = row_weights[col];
											int source_y = top + col;
											if (source_y < 0 || source_y >= image_height)
											{
												color_weight -= weight;
												alpha_weight -= weight;
											}
											else if (src_pixels[pixel_offset >> 2] == 0)
											{
												color_weight -= weight;
											}
											else
											{
												sum_b += src[pixel_offset] * weight;
												sum_g += src[pixel_offset + 1] * weight;
												sum_r += src[pixel_offset + 2] * weight;
												sum_a += src[pixel_offset + 3] * weight;
											}
										}
									}
								}
								if (color_weight < 1) color_weight = 1;
								if (alpha_weight < 1) alpha_weight = 1;

								sum_b = sum_b / color_weight + offset;
								sum_g = sum_g / color_weight + offset;
								sum_r = sum_r / color_weight + offset;
								sum_a = sum_a / alpha_weight + offset;

								dst[0] = clamp[_table_index(sum_b)];
								dst[1] = clamp[_table_index(sum_g)];
								dst[2] = clamp[_table_index(sum_r)];
								dst[3] = clamp[_table_index(sum_a)];
								src += 4;
								dst += 4;
								src_pixels++;
							}
							src_pixels += row_padding_pixels;
							src += row_padding;
							dst += row_padding;
						}
					}
				}
			}
			catch(Exception)
			{
				if (dest != null)
				{
					if (dest_data != null)
					{
						dest.UnlockBits(dest_data);
						dest_data = null;
					}
					dest.Dispose();
				}
				throw;
			}
			finally
			{
				if (source_data != null)
				{
					if (first_pass == null)
						Image.UnlockBits( source_data );
					else
					{
						first_pass.UnlockBits( source_data );
						first_pass.Dispose();
					}
				}
				if ( dest_data != null )
					dest.UnlockBits( dest_data );
			}
			return dest;
		}

		/// <summary>
		/// Returns a limit value to a range from 0 to 255;
		/// </summary>
		/// <param name="i">Product (base + pixel)</param>
		/// <param name="k">Plus</param>
		/// <returns>Clipped byte value (0 to 255)</returns>
		private static byte _clip(int i, int k)
		{
			uint n;

			n = (uint)(i + k);

			if (n < 0)
				return 0;
			if (n > 255)
				return 255;
			return (byte)n;
		}

		/// <summary>
		/// Transposes a matrix from convolution to a point source of constants
		/// </summary>
		/// <param name="m">ConvolutionKernel Object to apply to</param>
		/// <param name="stride">Stride of the transposition</param>
		/// <returns>An integer array on stride values</returns>
		private static int[,] _transpose(ConvolutionKernel m, int stride)
		{
			int m_width = m.Width;
			int m_height = m.Height;
			int[,] rowValue = new int[m_width,m_height];

			// get width/height over two
			int widthOverTwo = m_width>>1;
			int heightOverTwo = m_height>>1;

			for (int i=0; i<m_width; ++i)
				for (int j=0; j<m_height; ++j)
					rowValue[i,j] = (j - heightOverTwo) * stride + ((i-widthOverTwo)<<2);

			return rowValue;
		}

		private static int[,] _transpose_2(ConvolutionKernel m, int stride)
		{
			int m_width = m.Height;
			int m_height = m.Width;
			int[,] rowValue = new int[m_width,m_height];

			// get width/height over two
			int widthOverTwo = m_width>>1;
			int heightOverTwo = m_height>>1;

			for (int i=0; i<m_width; ++i)
				for (int j=0; j<m_height; ++j)
					rowValue[i,j] = (j - heightOverTwo) * stride + ((i-widthOverTwo)<<2);

			return rowValue;
		}

		/// <summary>
		/// Creates a convolution matrix for a simple aproximation of a gaussian blur.
		/// </summary>
		/// <param name="weight">Weight to base the the matrix on</param>
		/// <returns>ConvolutionKernel Object</returns>
		public static ConvolutionKernel GetGaussianKernel(float weight)
		{
			object m = ImageTools.Cache[weight];
			if (m != null)
				return (ConvolutionKernel)m;
			
			lock (typeof(ImageTools))
			{
				m = ImageTools.Cache[weight];
				if (m == null)
				{
					int matrix_size = 0;
					int matrix_radius = (int)System.Math.Ceiling(weight);

					if ((matrix_radius & 1) == 0) 
						matrix_radius += 1;
	
					int[,] matrix = new int[matrix_radius, 1];

					double PI_X2 = 2f * weight;
					double PI = 1.0 / (PI_X2 * System.Math.PI) * 10000.0;
					int oneOverTwo = matrix_radius >> 1;
		
					for (int i=1; i<=oneOverTwo; i++)
					{
						int value = (int)System.Math.Round(PI * System.Math.Pow(System.Math.E, -((double)(i*i)/PI_X2)));

						matrix[i+oneOverTwo, 0] = value;
						matrix[oneOverTwo-i, 0] = value;

						matrix_size += value;
						matrix_size += value;
					}
					int midV = (int)System.Math.Round(PI * System.Math.Pow(System.Math.E, 0) );
					matrix[oneOverTwo, 0] = midV;
					matrix_size += midV;

					if (matrix_size == 0)
						matrix_size = 1;  
				
					// trim zero weights from both ends.
					for (int n=0; n<matrix_radius; ++n)
					{
						if (matrix[n, 0] != 0)
						{
							if (n == 0) break;

							int[,] mtrx = new int[matrix_radius-n-n, 1];
							for (int i=0; i<matrix_radius-n-n; ++i)
							{
								mtrx[i, 0] = matrix[i+n, 0];
							}
							matrix = mtrx;
							break;
						}
					}
					m = new ConvolutionKernel(matrix, matrix_size, 0, true);// no offset
					ImageTools.Cache[weight] = m;
				}
			}
			return (ConvolutionKernel)m;
		}

		/// <summary>
		/// Converts a <see cref="System.Drawing.ContentAlignment"/> object to a <see cref="System.Drawing.StringFormat"/> object
		/// </summary>
		/// <param name="format"><see cref="System.Drawing.StringFormat"/> object to transpose the alignment to</param>
		/// <param name="alignment">The requested <see cref="System.Drawing.ContentAlignment"/> position to apply</param>
		/// <returns>Returns a new copy of a <see cref="System.Drawing.StringFormat"/> object with the new alignments set</returns>
		public static StringFormat ApplyAlignment(StringFormat format, ContentAlignment alignment)
		{
			StringFormat alignedFormat = new StringFormat(format);
			if (alignment == ContentAlignment.TopCenter ||
				alignment == ContentAlignment.TopLeft ||
				alignment == ContentAlignment.TopRight)
			{
				alignedFormat.LineAlignment = StringAlignment.Near;
			}

			if (alignment == ContentAlignment.MiddleCenter ||
				alignment == ContentAlignment.MiddleLeft ||
				alignment == ContentAlignment.MiddleRight)
			{
				alignedFormat.LineAlignment = StringAlignment.Center;
			}

			if (alignment == ContentAlignment.BottomCenter ||
				alignment == ContentAlignment.BottomLeft ||
				alignment == ContentAlignment.BottomRight)
			{
				alignedFormat.LineAlignment = StringAlignment.Far;
			}

			if (alignment == ContentAlignment.TopCenter ||
				alignment == ContentAlignment.MiddleCenter ||
				alignment == ContentAlignment.BottomCenter)
			{
				alignedFormat.Alignment = StringAlignment.Center;
			}

			if (alignment == ContentAlignment.TopLeft ||
				alignment == ContentAlignment.MiddleLeft ||
				alignment == ContentAlignment.BottomLeft)
			{
				alignedFormat.Alignment = StringAlignment.Near;
			}

			if (alignment == ContentAlignment.TopRight ||
				alignment == ContentAlignment.MiddleRight ||
				alignment == ContentAlignment.BottomRight)
			{
				alignedFormat.Alignment = StringAlignment.Far;
			}
			alignedFormat.FormatFlags &= ~(StringFormatFlags.NoWrap | StringFormatFlags.FitBlackBox);
			return alignedFormat;
		}
		#endregion

		#region Stripped libraries

		/// <summary>
		/// Lithens (Lightens) a colour directly without blending with other GDI brushes
		/// </summary>
		/// <param name="Color">The color to Lithen</param>
		/// <param name="Amount">The amount to Compensate from -255 and 255</param>
		/// <returns>Returns litheded (lightened) color</returns>
		public static Color Lighten(Color Color, int Amount)
		{
			int R = Color.R + (Amount * 1000 /1000);
			int G = Color.G + (Amount * 1000 /1000);
			int B = Color.B + (Amount * 1000 /1000);
			return Color.FromArgb(Color.A, ((R > 255) ? 255 : ((R < 0) ? 0 : R)),((G > 255) ? 255 : ((G < 0) ? 0 : G)),((B > 255) ? 255 : ((B < 0) ? 0 : B)));
		}
		/// <summary>
		/// Darkens a colour directly without blending with other GDI brushes
		/// </summary>
		/// <param name="Color">The color to darken</param>
		/// <param name="Amount">The amount to Compensate from -255 and 255</param>
		/// <returns>Returns darkened color</returns>
		public static Color Darken(Color Color, int Amount)
		{
			int tR = Color.R, tG = Color.G, tB = Color.B;

			int _R = _Alpha_Adjust_Col(tR, Amount);
			int _G = _Alpha_Adjust_Col(tG, Amount);
			int _B = _Alpha_Adjust_Col(tB, Amount);

			return Color.FromArgb(Color.A, _R, _G, _B);
		}

		/// <summary>
		/// Returns an condition int clamped between 0 and 255
		/// </summary>
		private static byte _Alpha_Adjust_Col(int v, int Amount)
		{
			int c = (Amount == 255) ? ((v > 0) ? 255 : 0) : (v * 255/(255-(Amount)));
			return (c > 255) ? (byte)255 : (byte)c;
		}

		/// <summary>
		/// Allows for the straight translocation of colour values based on alpha
		/// </summary>
		/// <param name="Color"><see cref="System.Drawing.Color"/> Object</param>
		/// <param name="Amount">Amount to translocate</param>
		/// <returns>Translocated <see cref="System.Drawing.Color"/> Object</returns>
		public static Color Dim(Color Color, int Amount)
		{
			int tR = Color.R, tG = Color.G, tB = Color.B;
			Amount = 255-Amount;
			int _R = _Alpha_Invert_Col(tR, Amount);
			int _G = _Alpha_Invert_Col(tG, Amount);
			int _B = _Alpha_Invert_Col(tB, Amount);

			return Color.FromArgb(Color.A, _R, _G, _B);
		}

		/// <summary>
		/// Translates a int value to its alpha equivelant
		/// </summary>
		private static byte _Alpha_Invert_Col(int v, int Amount)
		{
			int c = (Amount == 0) ? ((v == 255) ? 255 : 0) : (255-((255*(255-v)/Amount)));
			return (c < 0) ? (byte)0 : (byte)c;
		}
		#endregion

		/// <summary>
		/// Returns a <see cref="System.Drawing.Color"/> as a standard HTML Color value '#00FF00'
		/// </summary>
		/// <param name="color"><see cref="System.Drawing.Color"/> object to convert</param>
		/// <returns>HTML Color Value copy of the color value</returns>
		public static string ToDisplayString(Color color)
		{
			if (color.IsKnownColor)
				return color.Name;
			else if (color.A == 255)
				return String.Format("#{0:X2}{1:X2}{2:X2}", color.R, color.G, color.B);
			else
				return String.Format("#{0:X2}{1:X2}{2:X2}{3:X2}", color.R, color.G, color.B, color.A);
		}

		/// <summary>
		/// Transcibes a HTML/CSS Compatible Color value to a <see cref="System.Drawing.Color"/> Object
		/// </summary>
		/// <param name="HTMLColor"></param>
		/// <returns><see cref="System.Drawing.Color"/> object with the HTML Color Values</returns>
		public static Color ParseColor(string HTMLColor)
		{
			if (HTMLColor == null) return Color.Empty;
			if (HTMLColor.StartsWith("#"))
			{
				int r = int.Parse(HTMLColor.Substring(1,2),NumberStyles.HexNumber);
				int g = int.Parse(HTMLColor.Substring(3,2),NumberStyles.HexNumber);
				int b = int.Parse(HTMLColor.Substring(5,2),NumberStyles.HexNumber);
				int a = 255;
				if (HTMLColor.Length == 9)
					a = int.Parse(HTMLColor.Substring(7,2),NumberStyles.HexNumber);
				return Color.FromArgb(a,r,g,b);
			}
			else
				return Color.FromName(HTMLColor);
		}
	}
}
