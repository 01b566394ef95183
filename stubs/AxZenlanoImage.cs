// Stand-in for the image ActiveX control: the pixels of one image, 8-bit gray or 24-bit colour,
// rows from the top, each ImageWidth * BitPerPixel / 8 bytes long. It starts 512 x 480, 8-bit gray.
namespace FVXCOMIMAGELib
{
    public enum FVXIMAGE_IMAGE_TYPE
    {
        FVXIMAGE_IMAGE_TYPE_GRAY,
        FVXIMAGE_IMAGE_TYPE_COLOR
    }
}

namespace AxFVXCOMIMAGELib
{
    using System;
    using FVXCOMIMAGELib;

    public class AxZenlanoImage : Stubs.AxHost
    {
        private int bitPerPixel = 8;
        private FVXIMAGE_IMAGE_TYPE imageType = FVXIMAGE_IMAGE_TYPE.FVXIMAGE_IMAGE_TYPE_GRAY;
        private int imageWidth = 512;
        private int imageHeight = 480;

        internal byte[] Pixels = new byte[512 * 480];

        // A new value of any of the four re-allocates the image, black.
        public int BitPerPixel
        {
            get { return this.bitPerPixel; }
            set { if (value != this.bitPerPixel) this.Allocate(value, this.imageType, this.imageWidth, this.imageHeight); }
        }

        public FVXIMAGE_IMAGE_TYPE ImageType
        {
            get { return this.imageType; }
            set { if (value != this.imageType) this.Allocate(this.bitPerPixel, value, this.imageWidth, this.imageHeight); }
        }

        public int ImageWidth
        {
            get { return this.imageWidth; }
            set { if (value != this.imageWidth) this.Allocate(this.bitPerPixel, this.imageType, value, this.imageHeight); }
        }

        public int ImageHeight
        {
            get { return this.imageHeight; }
            set { if (value != this.imageHeight) this.Allocate(this.bitPerPixel, this.imageType, this.imageWidth, value); }
        }

        internal int Stride
        {
            get { return this.imageWidth * this.bitPerPixel / 8; }
        }

        internal void Allocate(int bitPerPixel, FVXIMAGE_IMAGE_TYPE imageType, int width, int height)
        {
            this.bitPerPixel = bitPerPixel;
            this.imageType = imageType;
            this.imageWidth = width;
            this.imageHeight = height;
            this.Pixels = new byte[this.Stride * height];
        }

        public void CopyTo(object pIZenlanoImage)
        {
            AxZenlanoImage destination = (AxZenlanoImage) pIZenlanoImage;
            destination.Allocate(this.bitPerPixel, this.imageType, this.imageWidth, this.imageHeight);
            Array.Copy(this.Pixels, destination.Pixels, this.Pixels.Length);
        }

        /// <summary>
        /// The count of each byte value inside the area (all of the image when area is null).
        /// </summary>
        internal int[] Histogram(System.Drawing.Rectangle? area)
        {
            System.Drawing.Rectangle r = area ?? new System.Drawing.Rectangle(0, 0, this.imageWidth, this.imageHeight);
            int bytes = this.bitPerPixel / 8;
            int[] counts = new int[256];
            for (int y = r.Top; y < r.Bottom; y++)
            {
                for (int i = r.Left * bytes; i < r.Right * bytes; i++)
                {
                    counts[this.Pixels[y * this.Stride + i]]++;
                }
            }
            return counts;
        }
    }
}
