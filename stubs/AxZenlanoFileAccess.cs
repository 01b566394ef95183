// Stand-in for the file access ActiveX control: reads and writes uncompressed BMP files, 8-bit
// as 8-bit gray and 24-bit as 24-bit colour. A failure throws and leaves its code for
// GetErrReport: 1 the file cannot be read or written, 2 it is not such a BMP.
namespace AxFVXCOMFILEACCESSLib
{
    using System;
    using System.IO;
    using AxFVXCOMIMAGELib;
    using FVXCOMIMAGELib;

    public class AxZenlanoFileAccess : Stubs.AxHost
    {
        private int errorCode;

        public string FilePath { get; set; }

        public void GetErrReport(out int errRep)
        {
            errRep = this.errorCode;
        }

        public void LoadBitmap(object pIZenlanoImage)
        {
            this.errorCode = 1;
            byte[] file = File.ReadAllBytes(this.FilePath);
            this.errorCode = 2;
            if (file.Length < 54 || file[0] != 'B' || file[1] != 'M')
            {
                throw new InvalidDataException("not a BMP file");
            }
            int offset = BitConverter.ToInt32(file, 10);
            int width = BitConverter.ToInt32(file, 18);
            int height = BitConverter.ToInt32(file, 22);
            int bitCount = BitConverter.ToInt16(file, 28);
            int compression = BitConverter.ToInt32(file, 30);
            if (BitConverter.ToInt32(file, 14) < 40 || width <= 0 || height == 0 || (bitCount != 8 && bitCount != 24) || compression != 0)
            {
                throw new InvalidDataException("not an uncompressed 8-bit or 24-bit BMP");
            }
            int rows = Math.Abs(height);
            int stride = width * bitCount / 8;
            int padded = (stride + 3) & ~3;
            if (offset < 54 || offset + (long) padded * (rows - 1) + stride > file.Length)
            {
                throw new InvalidDataException("BMP pixel data is cut short");
            }
            AxZenlanoImage image = (AxZenlanoImage) pIZenlanoImage;
            image.Allocate(bitCount, bitCount == 8 ? FVXIMAGE_IMAGE_TYPE.FVXIMAGE_IMAGE_TYPE_GRAY : FVXIMAGE_IMAGE_TYPE.FVXIMAGE_IMAGE_TYPE_COLOR, width, rows);
            for (int y = 0; y < rows; y++)
            {
                int fileRow = height > 0 ? rows - 1 - y : y;
                Array.Copy(file, offset + fileRow * padded, image.Pixels, y * stride, stride);
            }
            this.errorCode = 0;
        }

        public void SaveBitmap(object pIZenlanoImage)
        {
            AxZenlanoImage image = (AxZenlanoImage) pIZenlanoImage;
            int stride = image.Stride;
            int padded = (stride + 3) & ~3;
            int paletteSize = image.BitPerPixel == 8 ? 256 * 4 : 0;
            int offset = 54 + paletteSize;
            using (MemoryStream memory = new MemoryStream())
            using (BinaryWriter writer = new BinaryWriter(memory))
            {
                writer.Write((byte) 'B');
                writer.Write((byte) 'M');
                writer.Write(offset + padded * image.ImageHeight);
                writer.Write(0);
                writer.Write(offset);
                writer.Write(40);
                writer.Write(image.ImageWidth);
                writer.Write(image.ImageHeight);
                writer.Write((short) 1);
                writer.Write((short) image.BitPerPixel);
                writer.Write(0);
                writer.Write(padded * image.ImageHeight);
                writer.Write(0);
                writer.Write(0);
                writer.Write(paletteSize / 4);
                writer.Write(0);
                for (int level = 0; level < paletteSize / 4; level++)
                {
                    writer.Write(new byte[] { (byte) level, (byte) level, (byte) level, 0 });
                }
                for (int y = image.ImageHeight - 1; y >= 0; y--)
                {
                    writer.Write(image.Pixels, y * stride, stride);
                    writer.Write(new byte[padded - stride]);
                }
                this.errorCode = 1;
                File.WriteAllBytes(this.FilePath, memory.ToArray());
            }
            this.errorCode = 0;
        }
    }
}
