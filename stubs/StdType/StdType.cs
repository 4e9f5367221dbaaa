// Stands in for the OLE standard types (StdType, stdole): OLE picture and font objects, here carriers of a .NET Image or Font.
using System.Drawing;

namespace stdole
{
    public interface IPictureDisp
    {
    }

    public interface IFontDisp
    {
    }
}

namespace StdType
{
    public interface IPictureDisp
    {
    }

    public interface StdPicture : IPictureDisp
    {
    }

    public interface StdFont
    {
    }

    /// <summary>An OLE picture: holds the Image it was made from.</summary>
    public sealed class PictureDisp : StdPicture, stdole.IPictureDisp
    {
        public PictureDisp(Image image)
        {
            Image = image;
        }

        public Image Image { get; private set; }

        public static explicit operator Image(PictureDisp picture)
        {
            return picture == null ? null : picture.Image;
        }

        /// <summary>The Image an OLE picture object carries; an Image is returned as it is.</summary>
        public static Image ToImage(object picture)
        {
            PictureDisp p = picture as PictureDisp;
            return p != null ? p.Image : picture as Image;
        }
    }

    /// <summary>An OLE font: holds the Font it was made from.</summary>
    public sealed class FontDisp : StdFont, stdole.IFontDisp
    {
        public FontDisp(Font font)
        {
            Font = font;
        }

        public Font Font { get; private set; }
    }
}
