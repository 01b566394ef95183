// Stand-in for the display ActiveX control (a renderer, kept plain): paints the image drawn last
// at 1:1 from the top left, and over it the overlay frames in the pen colour they were drawn with.
namespace AxFVXCOMDISPLAYEXLib
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Drawing.Imaging;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using AxFVXCOMIMAGELib;
    using FVDATASLib;

    public class AxZenlanoDisplayEx : Stubs.AxHost
    {
        internal Bitmap Picture;
        internal readonly List<KeyValuePair<Color, Rectangle>> Overlay = new List<KeyValuePair<Color, Rectangle>>();

        public AxZenlanoDisplayEx()
        {
            this.Visible = true;
            this.BackColor = Color.Black;
            this.DoubleBuffered = true;
        }

        public Color PenColor { get; set; }

        public void CreateDisplay()
        {
        }

        public void DrawImage(object pIZenlanoImage)
        {
            AxZenlanoImage image = (AxZenlanoImage) pIZenlanoImage;
            Bitmap picture = new Bitmap(image.ImageWidth, image.ImageHeight, PixelFormat.Format32bppRgb);
            int bytes = image.BitPerPixel / 8;
            int[] argb = new int[image.ImageWidth * image.ImageHeight];
            for (int i = 0; i < argb.Length; i++)
            {
                int p = i * bytes;
                argb[i] = bytes == 1 ? image.Pixels[p] * 0x010101 : image.Pixels[p] | image.Pixels[p + 1] << 8 | image.Pixels[p + 2] << 16;
            }
            BitmapData data = picture.LockBits(new Rectangle(0, 0, picture.Width, picture.Height), ImageLockMode.WriteOnly, PixelFormat.Format32bppRgb);
            Marshal.Copy(argb, 0, data.Scan0, argb.Length);
            picture.UnlockBits(data);
            if (this.Picture != null)
            {
                this.Picture.Dispose();
            }
            this.Picture = picture;
            this.Invalidate();
        }

        public void ClearOverlay()
        {
            this.Overlay.Clear();
            this.Invalidate();
        }

        /// <summary>
        /// Adds the frame of an FvRectangle, from (xs, ys) to (xe, ye).
        /// </summary>
        public void DrawData(int lType, object pIData)
        {
            FvRectangle r = (FvRectangle) pIData;
            Rectangle frame = Rectangle.FromLTRB((int) Math.Min(r.xs, r.xe), (int) Math.Min(r.ys, r.ye), (int) Math.Max(r.xs, r.xe), (int) Math.Max(r.ys, r.ye));
            this.Overlay.Add(new KeyValuePair<Color, Rectangle>(this.PenColor, frame));
            this.Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            if (this.Picture != null)
            {
                e.Graphics.DrawImageUnscaled(this.Picture, 0, 0);
            }
            foreach (KeyValuePair<Color, Rectangle> frame in this.Overlay)
            {
                using (Pen pen = new Pen(frame.Key))
                {
                    e.Graphics.DrawRectangle(pen, frame.Value);
                }
            }
        }
    }
}
