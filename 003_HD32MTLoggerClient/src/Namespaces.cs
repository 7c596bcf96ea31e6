// The namespaced halves of Module1 call the members of the global Module1 unqualified.
namespace HD32MTLoggerClient { internal partial class Module1 : global::Module1 { } }
namespace LoggerClient { internal partial class Module1 : global::Module1 { } }
