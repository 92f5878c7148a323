/*
 * Exposes sixteen bitmaps and one icon as static properties that decode embedded byte arrays on
 * first access and cache the result. Each property checks its cache field. If the field is still
 * null, it wraps the matching byte array in a MemoryStream, decodes it, stores the result in the
 * field and returns it. Later calls return the same cached object. The cache fields are internal
 * and writable, so assigning or clearing one changes what its property returns next.
 */
using System.Drawing;
using System.IO;

namespace Lizenzierung
{
	internal sealed partial class ImageResources
	{	
		/// <summary>
		/// Cache fields filled lazily by the matching Bitmap properties; a null field means the
		/// property decodes again on its next read.
		/// </summary>
		internal static Image Picture01;
		internal static Image Picture02;
		internal static Image Picture03;
		internal static Image Picture04;
		internal static Image Picture05;
		internal static Image Picture06;
		internal static Image Picture07;
		internal static Image Picture08;
		internal static Image Picture09;
		internal static Image Picture10;
		internal static Image Picture11;
		internal static Image Picture12;
		internal static Image Picture13;
		internal static Image Picture14;
		/// <summary>
		/// Cache for the AppIcon property, held as an Icon rather than an Image and filled by the
		/// Icon(Stream) constructor.
		/// </summary>
		internal static Icon AppIcon2;
		internal static Image Picture15;
		internal static Image Picture16;
		/// <summary>
		/// Encoded image data behind each property, matched by number; the properties only read
		/// these arrays and never write them.
		/// </summary>
		internal static readonly byte[] ResourceBitmap01Bytes;
		internal static readonly byte[] ResourceBitmap02Bytes;
		internal static readonly byte[] ResourceBitmap03Bytes;
		internal static readonly byte[] ResourceBitmap04Bytes;
		internal static readonly byte[] ResourceBitmap05Bytes;
		internal static readonly byte[] ResourceBitmap06Bytes;
		internal static readonly byte[] ResourceBitmap07Bytes;
		internal static readonly byte[] ResourceBitmap08Bytes;
		internal static readonly byte[] ResourceBitmap09Bytes;
		internal static readonly byte[] ResourceBitmap10Bytes;
		internal static readonly byte[] ResourceBitmap11Bytes;
		internal static readonly byte[] ResourceBitmap12Bytes;
		internal static readonly byte[] ResourceBitmap13Bytes;
		internal static readonly byte[] ResourceBitmap14Bytes;
		internal static readonly byte[] AppIconBytes;
		internal static readonly byte[] ResourceBitmap15Bytes;
		internal static readonly byte[] ResourceBitmap16Bytes;
		static public Image Bitmap01
		{get{
		 // Image.FromStream needs its stream to stay open for the life of the image, so the
		 // decoded image is copied into a new Bitmap of the same size. That copy no longer depends
		 // on the stream the using block disposes. A null byte array is passed straight to
		 // MemoryStream here.
		 if(Picture01==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap01Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture01=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture01;}}
		static public Image Bitmap02
		{get{
		 // Unlike most of the other properties, this one and Bitmap06 also check the byte array,
		 // so a null array leaves the cache empty and the property returns null.
		 if(Picture02==null&&ResourceBitmap02Bytes!=null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap02Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture02=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture02;}}
		static public Image Bitmap03
		{get{
		 if(Picture03==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap03Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture03=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture03;}}
		static public Image Bitmap04
		{get{
		 if(Picture04==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap04Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture04=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture04;}}
		static public Image Bitmap05
		{get{
		 if(Picture05==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap05Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture05=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture05;}}
		static public Image Bitmap06
		{get{
		 // Same extra null check on the byte array as Bitmap02; callers must handle a null result.
		 if(Picture06==null&&ResourceBitmap06Bytes!=null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap06Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture06=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture06;}}
		static public Image Bitmap07
		{get{
		 if(Picture07==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap07Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture07=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture07;}}
		static public Image Bitmap08
		{get{
		 if(Picture08==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap08Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture08=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture08;}}
		static public Image Bitmap09
		{get{
		 if(Picture09==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap09Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture09=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture09;}}
		static public Image Bitmap10
		{get{
		 if(Picture10==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap10Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture10=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture10;}}
		static public Image Bitmap11
		{get{
		 if(Picture11==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap11Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture11=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture11;}}
		static public Image Bitmap12
		{get{
		 if(Picture12==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap12Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture12=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture12;}}
		static public Image Bitmap13
		{get{
		 if(Picture13==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap13Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture13=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture13;}}
		static public Image Bitmap14
		{get{
		 if(Picture14==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap14Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture14=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture14;}}
		/// <summary>
		/// Decodes the icon directly with the Icon(Stream) constructor; no Bitmap copy is made,
		/// unlike the image properties.
		/// </summary>
		static public Icon AppIcon
		{get{
		 if(AppIcon2==null)
		 using(MemoryStream stream=new MemoryStream(AppIconBytes))
		 {AppIcon2=new Icon(stream);}
		 return AppIcon2;}}
		static public Image Bitmap15
		{get{
		 if(Picture15==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap15Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture15=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture15;}}
		static public Image Bitmap16
		{get{
		 // Same lazy decode-and-copy pattern as Bitmap01; every read returns the identical cached
		 // instance, so disposing it affects all later callers.
		 if(Picture16==null)
		 using(MemoryStream stream=new MemoryStream(ResourceBitmap16Bytes))
		 {Image sourceImage=Image.FromStream(stream);Picture16=new Bitmap(sourceImage,sourceImage.Size);}
		 return Picture16;}}
	}
}
