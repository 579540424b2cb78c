/*
 * Declares a numbered error code and the installation states as enums.
 */
namespace QuasaTo {
    public enum Error {
        UserCancelled = 1223,
    }
    public enum InstallationState {
        Initializing,
        DetectedAbsent,
        DetectedPresent,
        DetectedNewer,
        Applying,
        Applied,
        Failed,
    }
}
