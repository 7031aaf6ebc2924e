-- PM7Languages: read by no query; the file only has to exist.
VACUUM;
