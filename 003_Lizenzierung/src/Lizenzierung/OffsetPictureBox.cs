using System;
using System.Drawing.Drawing2D;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms.Design;
using System.Windows.Forms;

namespace Lizenzierung
{
	[Serializable]
	internal class OffsetPictureBox : PictureBox
	{
private bool _offsetBackgroundImage;

public OffsetPictureBox()
{SetStyle(ControlStyles.UserPaint|ControlStyles.AllPaintingInWmPaint|ControlStyles.OptimizedDoubleBuffer,true);
BackgroundImageLayout=ImageLayout.None;}

/// <summary> 
/// Das Backgroundimage wird transparent über dem BackColor der dahinterliegenden Steuerelemente gezeichnet.
/// <para>Die Property darf NICHT verwendet werden, wenn durch:
/// <list  type="bullet">
///<item> Veränderung der BackColor (der dahinterliegenden Steuerelemente)</item>
///<item> Verschieben der Steuerelemente (auf andere Weise als durch das Formulardesign)</item>
///<item> überblendete Labels </item><item>... (ähnliche)</item></list>
/// das Backgroundimage verfälscht wird!</para></summary> 
[Category("Appearence")]
public bool OffsetBackground
{get{return(_offsetBackgroundImage);}
set{_offsetBackgroundImage=value;Invalidate();}}

protected override void OnPaintBackground(System.Windows.Forms.PaintEventArgs e)
{if(BackgroundImage!=null && _offsetBackgroundImage)
{int x=Left;int y=Top;for(Control c=Parent;c!=null && !(c is Form);c=c.Parent)
{x+=c.Left;y+=c.Top;}				
e.Graphics.DrawImage(BackgroundImage,0,0,new Rectangle(x,y,Width,Height),GraphicsUnit.Pixel);return;}
base.OnPaintBackground(e);}}}
