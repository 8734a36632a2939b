// Stand-in for the FarPoint Spread grid library, which is not served here. comH names its
// namespaces in using lines but calls nothing of them, so they are declared empty.
namespace FarPoint.Win { }
namespace FarPoint.Win.Spread { }
