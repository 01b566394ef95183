// Stand-in for the video capture ActiveX control (a device, kept plain): OpenDevice needs
// VideoConfFile to name an existing file, and each GrabSync fills the image with a diagonal ramp
// that moves on by 16 levels a grab. Error codes for GetErrReport: 1 the configuration file is
// missing, 2 the device is not open.
namespace AxFVXCOMVIDEOLib
{
    using System;
    using System.IO;
    using AxFVXCOMIMAGELib;
    using FVXCOMIMAGELib;

    public class AxZenlanoVideo : Stubs.AxHost
    {
        private int errorCode;
        private bool opened;
        private int frame;

        public string VideoConfFile { get; set; }

        public void OpenDevice()
        {
            if (!File.Exists(this.VideoConfFile))
            {
                this.errorCode = 1;
                throw new FileNotFoundException("video configuration file not found", this.VideoConfFile);
            }
            this.opened = true;
            this.errorCode = 0;
        }

        public void CloseDevice()
        {
            this.opened = false;
        }

        public void ChangeImageSize(object pIZenlanoImage)
        {
            ((AxZenlanoImage) pIZenlanoImage).Allocate(8, FVXIMAGE_IMAGE_TYPE.FVXIMAGE_IMAGE_TYPE_GRAY, 640, 480);
        }

        public void GrabSync(object pIZenlanoImage)
        {
            if (!this.opened)
            {
                this.errorCode = 2;
                throw new InvalidOperationException("the video device is not open");
            }
            AxZenlanoImage image = (AxZenlanoImage) pIZenlanoImage;
            int bytes = image.BitPerPixel / 8;
            for (int i = 0; i < image.Pixels.Length; i++)
            {
                int x = i % image.Stride / bytes, y = i / image.Stride;
                image.Pixels[i] = (byte) (x + y + 16 * this.frame);
            }
            this.frame++;
            this.errorCode = 0;
        }

        public void GetErrReport(out int errRep)
        {
            errRep = this.errorCode;
        }
    }
}
