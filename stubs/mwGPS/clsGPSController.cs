// Stand-in for the GPS plug-in's controller class, which the sampling plug-in creates once.
// Nothing calls a member of it.
namespace mwGPS
{
    public class clsGPSController
    {
    }
}
