/*
 * Exposes a settable drive list and a ReloadForm method for implementers.
 */
using System.Collections.Generic;

namespace MITEVIA
{
    public interface IHardDrive
    {
        List<HardDrive> Drives { get; set; }
        void ReloadForm();
    }
}
