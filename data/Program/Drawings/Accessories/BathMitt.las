LAS	1
# Placeholder pattern: a plain outline piece; the drafted art does not ship.
ENT	1	100	0,0,139	0	1	0,0;8,0	
ENT	1	100	0,0,139	0	1	8,0;8,10	
ENT	1	100	0,0,139	0	1	8,10;0,10	
ENT	1	100	0,0,139	0	1	0,10;0,0	
